' Replaces the data-access library, which can't be had here: runs a query on a connection string
' named in the config's connectionStrings, with System.Data.SqlClient.
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient

Namespace AdDataAccessComponent

    Public Class AdConnectionInfo
        Public ReadOnly Name As String

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class AdDataAccessOptions
        Public Property Query As String
        Public Property ConnectionInfo As AdConnectionInfo
    End Class

    ''' <summary>Called as AdDataAccessComponent.Select: a module's members stand in its namespace.</summary>
    Public Module DataAccess
        Public Function [Select](ByVal options As AdDataAccessOptions) As DataSet
            Dim result As New DataSet()
            Using connection As New SqlConnection(ConfigurationManager.ConnectionStrings(options.ConnectionInfo.Name).ConnectionString)
                Using adapter As New SqlDataAdapter(options.Query, connection)
                    adapter.Fill(result)
                End Using
            End Using
            Return result
        End Function
    End Module

End Namespace
