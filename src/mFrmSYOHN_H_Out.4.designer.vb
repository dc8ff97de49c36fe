Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    Private WithEvents txt26入荷日付To As NnsTextBox.NnsTextBox
    Private WithEvents txt01日付From As NnsTextBox.NnsTextBox
    Private WithEvents txt01日付To As NnsTextBox.NnsTextBox
    Private WithEvents txt02時間From As NnsTextBox.NnsTextBox
    Private WithEvents txt02時間To As NnsTextBox.NnsTextBox
    Private WithEvents txt03店舗From As NnsTextBox.NnsTextBox
    Private WithEvents txt08メーカーFrom As NnsTextBox.NnsTextBox
    Private WithEvents txt06部門To As NnsTextBox.NnsTextBox
    Private WithEvents txt06部門From As NnsTextBox.NnsTextBox
    Private WithEvents txt03店舗To As NnsTextBox.NnsTextBox
    Private WithEvents txt09クラスTo As NnsTextBox.NnsTextBox
    Private WithEvents txt09クラスFrom As NnsTextBox.NnsTextBox
    Private WithEvents txt08メーカーTo As NnsTextBox.NnsTextBox
    Private WithEvents txt04大分類From As NnsTextBox.NnsTextBox
    Private WithEvents txt05分類To As NnsTextBox.NnsTextBox
    Private WithEvents txt05分類From As NnsTextBox.NnsTextBox
    Private WithEvents txt04大分類To As NnsTextBox.NnsTextBox

End Class
