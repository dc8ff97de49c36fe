' Stand-ins for the suite's master classes (store, category, department, supplier, maker, class,
' product, staff, register, customer, name, system and set-product masters): each reads its own
' table for the company set in mintKAISYA.

Namespace clsMaster

    Public Class mclsMaster
        Public mcnnMate As OracleConnection
        Public mobjcommDB As New clsCommDB.mclsCommDB()
        Public mintKAISYA As Integer
        Protected ReadOnly mstrTable As String

        Public Sub New(ByVal strTable As String)
            mstrTable = strTable
        End Sub

        ''' <summary>Fills dtbData's columns from the table for the company, in the order of its key.</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtbData As DataTable) As Boolean
            Dim strColumns As String = String.Join(", ", dtbData.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
            Dim strKeys As String = String.Join(", ", dtbData.PrimaryKey.Select(Function(c) c.ColumnName))
            Using rdr = mcnnMate.CreateCommand("SELECT " & strColumns & " FROM " & mstrTable & " WHERE KAISYA = @p0 ORDER BY " & strKeys, mintKAISYA).ExecuteReader()
                While rdr.Read()
                    Dim row As DataRow = dtbData.NewRow()
                    For Each col As DataColumn In dtbData.Columns
                        row(col) = rdr(col.ColumnName)
                    Next
                    dtbData.Rows.Add(row)
                End While
            End Using
            Return True
        End Function
    End Class

    ''' <summary>The customer master KMF.</summary>
    Public Class mclsKMF
        Inherits mclsMaster

        Public Structure udtKMF
            Public mintKAISYA As Integer
            Public mlngCCD As Long
            Public mstrNM As String
        End Structure

        Public mudtKMF() As udtKMF

        Public Sub New()
            MyBase.New("KMF")
        End Sub

        ''' <summary>The name of customer mudtKMF(0); False when there is none.</summary>
        Public Function fnc顧客_get() As Boolean
            With mudtKMF(0)
                Dim objNM As Object = mcnnMate.CreateCommand("SELECT NM FROM KMF WHERE KAISYA = @p0 AND CD = @p1", .mintKAISYA, .mlngCCD).ExecuteScalar()
                If objNM Is Nothing Then Return False
                .mstrNM = objNM.ToString()
            End With
            Return True
        End Function
    End Class

    ''' <summary>The set-product master SETMF, and the queries of the order master screens.</summary>
    Public Class mclsSETMF
        Inherits mclsMaster

        Public Structure udtSETMF
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mlngCD As Long
        End Structure

        Public mudtSETMF() As udtSETMF
        Public mDBTable As DataTable

        Public Sub New()
            MyBase.New("SETMF")
        End Sub

        ''' <summary>True when mudtSETMF(0) is a set product of its store.</summary>
        Public Function fncセット物_get() As Boolean
            With mudtSETMF(0)
                Return CLng(mcnnMate.CreateCommand("SELECT COUNT(*) FROM SETMF WHERE KAISYA = @p0 AND TENPO = @p1 AND CD = @p2", .mintKAISYA, .mintTENPO, .mlngCD).ExecuteScalar()) > 0
            End With
        End Function

        ''' <summary>Runs strSQL and leaves its rows in mDBTable; False when it fails.</summary>
        Public Function fncSQL_DataTable_EXEC(ByVal strSQL As String) As Boolean
            Try
                mDBTable = New DataTable()
                Using rdr = mcnnMate.CreateCommand(strSQL).ExecuteReader()
                    mDBTable.Load(rdr)
                End Using
                Return True
            Catch ex As Exception
                mobjcommDB.psbログ出力(ex.Message)
                Return False
            End Try
        End Function
    End Class

End Namespace
