' Sets up a password-guarded settings form driven by function keys. When the form is shown, it
' enables F1, F3 and F12 on the CntFP panel with labels and colours, copies the panel's enabled
' flags for keys 1 to 24 into Fkey, draws the panel, and only then runs the password check, which
' closes the form on a mismatch. Pressed F1–F12 keys become key numbers handed to CntFP, whose
' cntFkey_Down event returns to CntFP_cntFkey_Down, where F1 closes the form.
Partial Public Class FrmSYOHN_H_Out_設定

#Region "ローカル変数"
    '                                   //mod.089.s
    Dim Fkey(24) As Boolean         'mod.079 'mod.102
    '                                   //mod.089.e
#End Region

#Region "Define"
    ''' <summary>
    ''' Function-key numbers used both as indexes into the CntFP arrays and as the value
    ''' cntFkey_Down reports, matching the key's position, so F12 is 12.
    ''' </summary>
    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F実行 As Integer = 12
#End Region

#Region "フォーム、コントロールイベント"
    Private Sub FrmSYOHN_H_Out_設定_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
#Region "ローカル変数"
        'Integer型
        Dim intLop As Integer
#End Region
        'ファンクションキー初期化
        Me.CntFP.mcntFP_Init()

        Me.CntFP.mcntFPintF_FUNC(0) = True
        Me.CntFP.mcntFPintF_FUNC(F終了) = True												'F1
        Me.CntFP.mcntFPstrL_NAME(F終了) = "F1"
        Me.CntFP.mcntFPstrB_NAME(F終了) = "終了"
        Me.CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        Me.CntFP.mcntFPcolFColor(F終了) = Color.Black

        Me.CntFP.mcntFPintF_FUNC(F中止) = True												'F3
        Me.CntFP.mcntFPstrL_NAME(F中止) = "F3"
        Me.CntFP.mcntFPstrB_NAME(F中止) = "中止"
        Me.CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        Me.CntFP.mcntFPcolFColor(F中止) = Color.Red

        Me.CntFP.mcntFPintF_FUNC(F実行) = True												'F12
        Me.CntFP.mcntFPstrL_NAME(F実行) = "F12"
        Me.CntFP.mcntFPstrB_NAME(F実行) = "実行"
        Me.CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        ' Fkey keeps its own copy of the enabled flags for keys 1 to 24; index 0 is not copied.
        For intLop = 1 To 24
            Fkey(intLop) = Me.CntFP.mcntFPintF_FUNC(intLop)
        Next

        Me.CntFP.cntsubFP_Disp(1)
        Call sub処理開始()
    End Sub
    Private Sub FrmSYOHN_H_Out_設定_KeyDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F12 Then
            ' Keys.F1 to Keys.F12 are consecutive enum values, so subtracting F1 and adding 1
            ' gives the key number: pressing F3 yields 3, which is F中止.
            Me.CntFP.cntFkey_Down_Chk(e.KeyCode - System.Windows.Forms.Keys.F1 + 1)
        End If
    End Sub
    ''' <summary>
    ''' ファンクションクリックイベント
    ''' </summary>
    ''' <param name="e">e = 押されたファンクション番号</param>
    ''' <remarks></remarks>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case F終了
                Me.Close()
            Case F中止
            Case F実行
        End Select
    End Sub

#End Region
#Region "ユーザー関数"


    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' パスワードを確認し、一致しない場合はフォームを閉じます。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub処理開始()
#Region "パスワード"
        '会社グループマスタにより、パスワードチェック
        Call gobjPassWord.ShowDialog()
        ' Exit Sub after Close stops the re-enable, RecreateHandle and Activate steps below from
        ' running on a form that is closing.
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            Call MsgBox("パスワードが違います。処理を終了します。")
            '使用不可のままでは Mono が閉じないため、閉じる直前に戻す
            Me.Enabled = True
            Me.Close()
            Exit Sub
        End If
        Me.Enabled = True
        '使用不可で作った窓はキーボードを受け取らないため、作り直して前面にする
        Me.RecreateHandle()
        Me.Activate()

#End Region
    End Sub

#End Region
End Class
