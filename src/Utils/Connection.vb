' Checks a SQL Server connection string by opening a connection and closing it at once.
Imports System.Data.SqlClient

Namespace Utils
Public Class Connection
    Public Function Is_Connected(Connection_String As String) As Boolean
        Dim DALROTIA_Connection As SqlConnection
        Try
            DALROTIA_Connection = New SqlConnection(Connection_String)
            DALROTIA_Connection.Open()
            DALROTIA_Connection.Close()
            Return True
        Catch ex As Exception
            ' Any exception, such as a malformed string or an unreachable server, yields False
            ' instead of propagating to the caller.
            Return False
        End Try
    End Function
End Class
End Namespace
