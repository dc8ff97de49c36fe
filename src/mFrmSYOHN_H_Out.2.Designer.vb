Partial Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    Private WithEvents txt20伝票番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt27発注日付From As NnsTextBox.NnsTextBox
    Private WithEvents txt27発注日付To As NnsTextBox.NnsTextBox
    Private WithEvents txt11担当From As NnsTextBox.NnsTextBox
    Private WithEvents txt12顧客From As NnsTextBox.NnsTextBox
    Private WithEvents txt13客層From As NnsTextBox.NnsTextBox
    Private WithEvents txt14酒級From As NnsTextBox.NnsTextBox
    Private WithEvents txt25伝票日付From As NnsTextBox.NnsTextBox
    Private WithEvents txt17端末番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt15レジ番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt18区分From As NnsTextBox.NnsTextBox
    Private WithEvents txt24年月From As NnsTextBox.NnsTextBox
    Private WithEvents txt26入荷日付From As NnsTextBox.NnsTextBox
End Class
