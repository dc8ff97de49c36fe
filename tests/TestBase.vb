''' <summary>
''' Opens the screen the way the program's start does (a new mFrmSYOHN_H_Out shown on the UI
''' thread, against the database loaded with data.sql and the shipped INI files), and presses its
''' keys.
''' </summary>
Public MustInherit Class TestBase

    Private Shared mblnLoaded As Boolean
    Protected ReadOnly strBin As String = AppDomain.CurrentDomain.BaseDirectory
    Protected ReadOnly strIni As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI", "初期設定.xml")

    Protected Sub New()
        RunUi(AddressOf ClearAnswers)
        If mblnLoaded Then Exit Sub
        Using cnn As New MySqlConnection(fncSetting("Xmlオラクル"))
            cnn.Open()
            Using cmd As New MySqlCommand(IO.File.ReadAllText(IO.Path.Combine(strBin, "data.sql")), cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        mblnLoaded = True
    End Sub

    ''' <summary>A variable of the program's module ModSYOHN_H_Out_Main.</summary>
    Protected Shared Function ModuleField(ByVal strName As String) As Reflection.FieldInfo
        Return GetType(mFrmSYOHN_H_Out).Assembly.GetType("FrmSYOHN_H_Out.ModSYOHN_H_Out_Main").GetField(strName)
    End Function

    Protected Function fncSetting(ByVal strName As String) As String
        Return XDocument.Load(strIni).Root.Element(strName).Value
    End Function

    ''' <summary>Creates and shows the main form; runs on the UI thread.</summary>
    Protected Function OpenScreen() As mFrmSYOHN_H_Out
        Dim frm As New mFrmSYOHN_H_Out()
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>The key panel of a form.</summary>
    Protected Function Panel(ByVal frm As Form) As cntFkeyPanel86.cntFkeyPanel86
        Return Ctl(Of cntFkeyPanel86.cntFkeyPanel86)(frm, "CntFP")
    End Function

    ''' <summary>Presses function key intKey (1 to 12) as the form's KeyDown hands it to the panel.</summary>
    Protected Sub Press(ByVal frm As Form, ByVal intKey As Integer)
        Panel(frm).cntFkey_Down_Chk(intKey)
        Pump()
    End Sub

    Protected Function Txt(ByVal frm As Form, ByVal strName As String) As TextBox
        Return Ctl(Of TextBox)(frm, strName)
    End Function

    ''' <summary>Types strText into a box and leaves it for the next one, as Tab does.</summary>
    Protected Sub Enter(ByVal frm As Form, ByVal strName As String, ByVal strText As String, ByVal strNext As String)
        Dim box As TextBox = Txt(frm, strName)
        box.Focus()
        Pump(50)
        box.Text = strText
        Txt(frm, strNext).Focus()
        Pump(100)
    End Sub

    ''' <summary>Raises the KeyDown event of control ctl (pass the form to reach its own handler).</summary>
    Protected Sub KeyDown(ByVal ctl As Control, ByVal keyData As Keys)
        ctl.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {New KeyEventArgs(keyData)})
        Pump(100)
    End Sub

    Protected Sub KeyUp(ByVal ctl As Control, ByVal keyData As Keys)
        ctl.GetType().GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {New KeyEventArgs(keyData)})
        Pump(100)
    End Sub

    ''' <summary>Sets the condition boxes given as name, text, name, text ...</summary>
    Protected Sub SetConditions(ByVal frm As Form, ParamArray strPairs() As String)
        For intI As Integer = 0 To strPairs.Length - 1 Step 2
            Txt(frm, strPairs(intI)).Text = strPairs(intI + 1)
        Next
    End Sub

    ''' <summary>Answers the next message box with the button captioned strButton and keeps its text.</summary>
    Protected Sub AnswerMessage(ByVal lstTexts As List(Of String), Optional ByVal strButton As String = "OK")
        Answer(Sub(f)
                   lstTexts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                   AllControls(f).OfType(Of Button)().First(Function(b) b.Text = strButton).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Answers the next save dialog with strFile, or cancels it when strFile is Nothing.</summary>
    Protected Sub AnswerSave(ByVal strFile As String)
        Answer(Sub(f)
                   If strFile Is Nothing Then
                       AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                   Else
                       AllControls(f).OfType(Of ComboBox)().First(Function(c) c.Text.Contains(".") AndAlso Not c.Text.Contains("*")).Text = strFile
                       AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                   End If
               End Sub)
    End Sub

    ''' <summary>The rows the grid shows, as the values of its first two columns.</summary>
    Protected Function GridRows(ByVal frm As Form) As List(Of String)
        Dim dgv As DataGridView = Ctl(Of DataGridView)(frm, "dgvBody")
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString() & ":" & r.Cells(1).Value.ToString()).ToList()
    End Function

End Class
