' Stand-in for the COM ADODB library (ActiveX Data Objects), which can't be had here: a
' forward-only Recordset over a System.Data.Odbc reader, with only the members the program calls.
Namespace ADODB

    Public Class Recordset
        Private Rows As System.Data.Odbc.OdbcDataReader
        Private AtEnd As Boolean = True

        Public Sub New()
        End Sub

        Friend Sub New(ByVal reader As System.Data.Odbc.OdbcDataReader)
            Rows = reader
            MoveNext()
        End Sub

        ''' <summary>True once MoveNext has passed the last row (at once when there is none).</summary>
        Public ReadOnly Property EOF As Boolean
            Get
                Return AtEnd
            End Get
        End Property

        ''' <summary>The column of that name in the current row, whatever its case.</summary>
        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                For i As Integer = 0 To Rows.FieldCount - 1
                    If String.Equals(Rows.GetName(i), Name, StringComparison.OrdinalIgnoreCase) Then Return New Field(Rows.GetValue(i))
                Next
                Throw New IndexOutOfRangeException("No column " & Name)
            End Get
        End Property

        Public Sub MoveNext()
            AtEnd = Not Rows.Read()
        End Sub

        Public Sub Close()
            Rows.Close()
        End Sub
    End Class

    Public Class Field
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal v As Object)
            Value = v
        End Sub
    End Class

End Namespace
