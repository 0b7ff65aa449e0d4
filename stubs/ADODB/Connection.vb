' Stand-in for the COM ADODB library (ActiveX Data Objects), which can't be had here: only the
' members the program calls, handing on to System.Data.Odbc.
Namespace ADODB

    Public Class Connection
        Private Db As System.Data.Odbc.OdbcConnection

        ''' <summary>
        ''' Takes an OLE DB connection string; Data Source names the ODBC DSN, User ID and Password
        ''' log in. The Provider is ignored.
        ''' </summary>
        Public Sub Open(ByVal ConnectionString As String)
            Dim parts As New System.Data.Common.DbConnectionStringBuilder()
            parts.ConnectionString = ConnectionString
            Db = New System.Data.Odbc.OdbcConnection("DSN=" & parts("Data Source") & ";UID=" & parts("User ID") & ";PWD=" & parts("Password"))
            Db.Open()
        End Sub

        ''' <summary>Runs the SQL as it is and returns its rows.</summary>
        Public Function Execute(ByVal CommandText As String) As Recordset
            Return New Recordset(New System.Data.Odbc.OdbcCommand(CommandText, Db).ExecuteReader())
        End Function

        Public Sub Close()
            Db.Close()
        End Sub
    End Class

End Namespace
