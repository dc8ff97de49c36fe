' Stand-in for the suite's master lookup dialog: lists code and name of master mintInMaster for
' company mintInKaisya and hands back the row the user picks.

Namespace FrmMs_Get

    Public Class mFrmMs_Get
        Inherits Form

        Public mcnnMate As OracleConnection
        Public mobjCmn As New clsCommDB.mclsCommDB()
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        ''' <summary>The store range that narrows the product list (master 10); 0 to 0: every store.</summary>
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String

        Private ReadOnly dgvList As New DataGridView()
        Private WithEvents btnOK As New Button()
        Private ReadOnly btnCancel As New Button()

        Public Sub New()
            Me.Text = "マスター検索"
            Me.ClientSize = New Size(420, 420)
            Me.StartPosition = FormStartPosition.CenterScreen
            dgvList.SetBounds(5, 5, 410, 370)
            dgvList.ReadOnly = True
            dgvList.AllowUserToAddRows = False
            dgvList.RowHeadersVisible = False
            dgvList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgvList.MultiSelect = False
            dgvList.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            btnOK.SetBounds(250, 385, 80, 28)
            btnOK.Text = "OK"
            btnCancel.SetBounds(335, 385, 80, 28)
            btnCancel.Text = "キャンセル"
            btnCancel.DialogResult = DialogResult.Cancel
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            Me.Controls.AddRange(New Control() {dgvList, btnOK, btnCancel})
            AddHandler dgvList.CellDoubleClick, Sub() btnOK.PerformClick()
        End Sub

        ''' <summary>Lists master mintInMaster; afterwards, as Windows does, the box that had the keyboard gets it back.</summary>
        Public Shadows Function ShowDialog() As DialogResult
            mblnOutFlag = False
            Dim strFrom As String
            Select Case mintInMaster
                Case 3, 23 : strFrom = "CD, NM FROM TENPO WHERE KAISYA = @p0"
                Case 4 : strFrom = "CD, NM FROM DBNRI WHERE KAISYA = @p0"
                Case 5 : strFrom = "CD, NM FROM BUNRI WHERE KAISYA = @p0"
                Case 6 : strFrom = "CD, NM FROM BUMON WHERE KAISYA = @p0"
                Case 7 : strFrom = "CD, NM FROM SIIRE WHERE KAISYA = @p0"
                Case 8 : strFrom = "CD, NM FROM MAKER WHERE KAISYA = @p0"
                Case 9 : strFrom = "CD, NM FROM CLASS WHERE KAISYA = @p0"
                Case 10 : strFrom = "CD, NM FROM SYOHN WHERE KAISYA = @p0 AND DELDATE = 0 AND (@p1 = 0 OR TENPO BETWEEN @p2 AND @p1)"
                Case 11 : strFrom = "CD, NM FROM TANTO WHERE KAISYA = @p0"
                Case 12 : strFrom = "CD, NM FROM KMF WHERE KAISYA = @p0"
                Case 14 : strFrom = "SUB AS CD, NM FROM SNAME WHERE KAISYA = @p0"
                Case 15 : strFrom = "CD, NM FROM REGMF WHERE KAISYA = @p0"
                Case 22 : strFrom = "CD, NM FROM SETMF WHERE KAISYA = @p0"
                Case Else : strFrom = "0 AS CD, '' AS NM FROM DUAL WHERE @p0 IS NULL"
            End Select
            Dim dtbList As New DataTable()
            Using rdr = mcnnMate.CreateCommand("SELECT DISTINCT " & strFrom & " ORDER BY CD", mintInKaisya, mlngInCond1_To, mlngInCond1_From).ExecuteReader()
                dtbList.Load(rdr)
            End Using
            dgvList.DataSource = dtbList
            Dim frmCaller As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot Me AndAlso f.Visible)
            Dim ctlActive As Control = If(frmCaller Is Nothing, Nothing, frmCaller.ActiveControl)
            Dim result As DialogResult = MyBase.ShowDialog(frmCaller)
            If ctlActive IsNot Nothing Then
                frmCaller.Activate()
                ctlActive.Focus()
            End If
            Return result
        End Function

        ' Enter picks the current row, as the list would otherwise move down one.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                btnOK.PerformClick()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            If dgvList.CurrentRow Is Nothing Then Exit Sub
            mlngOutCD = CLng(dgvList.CurrentRow.Cells(0).Value)
            mstrOutNM = dgvList.CurrentRow.Cells(1).Value.ToString()
            mblnOutFlag = True
            Me.DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
