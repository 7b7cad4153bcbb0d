Imports System.Data.Objects.DataClasses

' The entity classes of this assembly are mapped by attribute (EdmEntityType, EdmScalarProperty).
' Entity Framework loads attribute-mapped classes only from an assembly marked with EdmSchema. The
' models they belong to are the Metadata\*.csdl, *.ssdl and *.msl resources that
' General.Set*Connection name.
<Assembly: EdmSchemaAttribute()>
