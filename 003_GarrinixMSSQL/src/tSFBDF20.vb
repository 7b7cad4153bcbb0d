' Maps the tSFBDF20 entity type of the ModelGarrinixBDF model to an Entity Framework EntityObject
' keyed by a required string, codice, with seven optional string columns. CreatetSFBDF20 builds a
' detached instance holding only the key, and each setter reports the change to the inherited
' tracker before and after writing its field, with only the key setter skipping unchanged values.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The EdmEntityType namespace and name, not the class name, tie this class to its model entry;
''' IsReference and Serializable act here as they do on tSFBDF19.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=True), _
 EdmEntityType(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF20")> _
Public Class tSFBDF20
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new tSFBDF20 object.
    ''' </summary>
    ''' <param name="codice">Initial value of the codice property.</param>
    Public Shared Function CreatetSFBDF20(ByVal codice As Global.System.String) As tSFBDF20
        ' With CreatetSFBDF20(Nothing), _codice is already Nothing, the guard sees no change and
        ' the required key stays Nothing without an exception; with "A" it goes through both
        ' reports.
        Dim tSFBDF20 As New tSFBDF20
        tSFBDF20.codice = codice
        Return tSFBDF20
    End Function

    #End Region
    #Region "Primitive Properties"


    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property codice() As String
        Get
            Return Me._codice
        End Get
        Set(ByVal value As String)
            ' VB's <> on strings treats Nothing and "" as equal, so changing the key from Nothing
            ' to an empty string is skipped and the field keeps Nothing.
            If (Me._codice <> value) Then
                Me.ReportPropertyChanging("codice")
                ' False makes SetValidValue reject Nothing with a ConstraintException; going from
                ' "A" to Nothing passes the guard, raises ReportPropertyChanging, then throws
                ' here, so the field keeps "A" and no Changed report follows.
                Me._codice = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codice")
            End If
        End Set
    End Property
    Private _codice As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property PT() As String
        Get
            Return Me._PT
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PT")
            Me._PT = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PT")
        End Set
    End Property
    Private _PT As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property MI() As String
        Get
            Return Me._MI
        End Get
        Set(ByVal value As String)
            ' Non-key strings pass True and have no guard, so Nothing is accepted and every
            ' assignment is reported, even of the same value.
            Me.ReportPropertyChanging("MI")
            Me._MI = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MI")
        End Set
    End Property
    Private _MI As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property PS() As String
        Get
            Return Me._PS
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PS")
            Me._PS = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PS")
        End Set
    End Property
    Private _PS As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property HT() As String
        Get
            Return Me._HT
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("HT")
            Me._HT = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("HT")
        End Set
    End Property
    Private _HT As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property MR() As String
        Get
            Return Me._MR
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MR")
            Me._MR = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MR")
        End Set
    End Property
    Private _MR As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Filler")
            Me._Filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property Dex() As String
        Get
            Return Me._Dex
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Dex")
            Me._Dex = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Dex")
        End Set
    End Property
    Private _Dex As String

    #End Region
End Class
