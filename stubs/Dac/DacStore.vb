' A stand-in for DAC v1's Microsoft.SqlServer.Management.Dac.DacStore (SQL Server 2008 R2 era),
' which no package serves. Only what General.ControllaVersioneDAC calls: New DacStore(connection)
' and DacInstances with each instance's Name, read from msdb.dbo.sysdac_instances on the server
' the connection names.

Imports Microsoft.SqlServer.Management.Common

Public Class DacStore

    Private ReadOnly connessione As ServerConnection

    Public Sub New(ByVal connection As ServerConnection)
        connessione = connection
    End Sub

    Public ReadOnly Property DacInstances As List(Of DacInstance)
        Get
            Dim ds = connessione.ExecuteWithResults("SELECT instance_name FROM msdb.dbo.sysdac_instances")
            Return (From r As System.Data.DataRow In ds.Tables(0).Rows Select New DacInstance(r(0).ToString)).ToList
        End Get
    End Property

End Class

Public Class DacInstance

    Public ReadOnly Property Name As String

    Friend Sub New(ByVal name As String)
        Me.Name = name
    End Sub

End Class
