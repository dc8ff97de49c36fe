Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Text boxes are Private, so the entered limits can be read only inside this class, across all
	''' its partial files. Labels are Friend and can be reached from anywhere in the assembly.
	''' </summary>
	Private WithEvents txt19振替区分From As NnsTextBox.NnsTextBox
	Private WithEvents txt16棚番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt25伝票日付To As NnsTextBox.NnsTextBox
	Private WithEvents txt24年月To As NnsTextBox.NnsTextBox
	Private WithEvents txt22委託To As NnsTextBox.NnsTextBox
	Private WithEvents txt18区分To As NnsTextBox.NnsTextBox
	Private WithEvents txt15レジ番号To As NnsTextBox.NnsTextBox
    Private WithEvents txt17端末番号To As NnsTextBox.NnsTextBox
	Private WithEvents txt16棚番号To As NnsTextBox.NnsTextBox
	Private WithEvents txt14酒級To As NnsTextBox.NnsTextBox
	Private WithEvents txt13客層To As NnsTextBox.NnsTextBox
    Private WithEvents txt12顧客To As NnsTextBox.NnsTextBox
    Private WithEvents txt11担当To As NnsTextBox.NnsTextBox
    Private WithEvents txt19振替区分To As NnsTextBox.NnsTextBox
	Private WithEvents txt21特売From As NnsTextBox.NnsTextBox
	Private WithEvents txt21特売To As NnsTextBox.NnsTextBox
	Private WithEvents txt23移動先店舗From As NnsTextBox.NnsTextBox
	Private WithEvents txt23移動先店舗To As NnsTextBox.NnsTextBox
    Private WithEvents txt20伝票番号To As NnsTextBox.NnsTextBox

End Class
