<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.viewer = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
        Me.SuspendLayout()
        '
        'viewer
        '
        Me.viewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewer.Name = "viewer"
        Me.viewer.TabIndex = 0
        '
        'mFrmRptPrint
        '
        Me.ClientSize = New System.Drawing.Size(820, 640)
        Me.Controls.Add(Me.viewer)
        Me.Name = "mFrmRptPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷プレビュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents viewer As GrapeCity.ActiveReports.Viewer.Win.Viewer
End Class
