Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    Private WithEvents txt10商品From As NnsTextBox.NnsTextBox
    Private WithEvents txt10商品To As NnsTextBox.NnsTextBox
    Private WithEvents txt07仕入From As NnsTextBox.NnsTextBox
    Private WithEvents txt07仕入To As NnsTextBox.NnsTextBox
    Private WithEvents txt30ダミー3From As NnsTextBox.NnsTextBox
    Private WithEvents txt29ダミー2From As NnsTextBox.NnsTextBox
    Private WithEvents txt28ダミー1From As NnsTextBox.NnsTextBox
    Private WithEvents txt30ダミー3To As NnsTextBox.NnsTextBox
    Private WithEvents txt29ダミー2To As NnsTextBox.NnsTextBox
    Private WithEvents txt28ダミー1To As NnsTextBox.NnsTextBox
    Private WithEvents txt22委託From As NnsTextBox.NnsTextBox
End Class
