Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    Private WithEvents txt26入荷日付To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt01日付From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt01日付To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt02時間From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt02時間To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt03店舗From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt08メーカーFrom As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt06部門To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt06部門From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt03店舗To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt09クラスTo As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt09クラスFrom As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt08メーカーTo As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt04大分類From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt05分類To As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt05分類From As WelvolorTextBox.WelvolorTextBox
    Private WithEvents txt04大分類To As WelvolorTextBox.WelvolorTextBox

End Class
