<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    'モニター連続検索処理用に変更 

    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '項目行の位置は画面定義（SYOHN_H_Out.xml）から実行時に設定します。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTITLE = New System.Windows.Forms.Label()
        Me.pnlHead = New System.Windows.Forms.Panel()
        Me.gbxMain1 = New System.Windows.Forms.GroupBox()
        Me.rbn1_1 = New System.Windows.Forms.RadioButton()
        Me.rbn2_1 = New System.Windows.Forms.RadioButton()
        Me.rbn3_1 = New System.Windows.Forms.RadioButton()
        Me.rbn4_1 = New System.Windows.Forms.RadioButton()
        Me.gbxMain2 = New System.Windows.Forms.GroupBox()
        Me.rbn1_2 = New System.Windows.Forms.RadioButton()
        Me.rbn2_2 = New System.Windows.Forms.RadioButton()
        Me.rbn3_2 = New System.Windows.Forms.RadioButton()
        Me.rbn4_2 = New System.Windows.Forms.RadioButton()
        Me.lbl01日付 = New System.Windows.Forms.Label()
        Me.txt01日付From = New NnsTextBox.NnsTextBox()
        Me.lbl01日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl01日付から = New System.Windows.Forms.Label()
        Me.txt01日付To = New NnsTextBox.NnsTextBox()
        Me.lbl01日付NmTo = New System.Windows.Forms.Label()
        Me.lbl01日付Note = New System.Windows.Forms.Label()
        Me.lbl02時間 = New System.Windows.Forms.Label()
        Me.txt02時間From = New NnsTextBox.NnsTextBox()
        Me.lbl02時間NmFrom = New System.Windows.Forms.Label()
        Me.lbl02時間から = New System.Windows.Forms.Label()
        Me.txt02時間To = New NnsTextBox.NnsTextBox()
        Me.lbl02時間NmTo = New System.Windows.Forms.Label()
        Me.lbl02時間Note = New System.Windows.Forms.Label()
        Me.lbl03店舗 = New System.Windows.Forms.Label()
        Me.txt03店舗From = New NnsTextBox.NnsTextBox()
        Me.cbo03店舗_F = New System.Windows.Forms.ComboBox()
        Me.lbl03店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl03店舗から = New System.Windows.Forms.Label()
        Me.txt03店舗To = New NnsTextBox.NnsTextBox()
        Me.cbo03店舗_T = New System.Windows.Forms.ComboBox()
        Me.lbl03店舗NmTo = New System.Windows.Forms.Label()
        Me.lbl03店舗Note = New System.Windows.Forms.Label()
        Me.lbl04大分類 = New System.Windows.Forms.Label()
        Me.txt04大分類From = New NnsTextBox.NnsTextBox()
        Me.cbo04大分類_F = New System.Windows.Forms.ComboBox()
        Me.lbl04大分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl04大分類から = New System.Windows.Forms.Label()
        Me.txt04大分類To = New NnsTextBox.NnsTextBox()
        Me.cbo04大分類_T = New System.Windows.Forms.ComboBox()
        Me.lbl04大分類NmTo = New System.Windows.Forms.Label()
        Me.lbl04大分類Note = New System.Windows.Forms.Label()
        Me.lbl05分類 = New System.Windows.Forms.Label()
        Me.txt05分類From = New NnsTextBox.NnsTextBox()
        Me.cbo05分類_F = New System.Windows.Forms.ComboBox()
        Me.lbl05分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl05分類から = New System.Windows.Forms.Label()
        Me.txt05分類To = New NnsTextBox.NnsTextBox()
        Me.cbo05分類_T = New System.Windows.Forms.ComboBox()
        Me.lbl05分類NmTo = New System.Windows.Forms.Label()
        Me.lbl05分類Note = New System.Windows.Forms.Label()
        Me.lbl06部門 = New System.Windows.Forms.Label()
        Me.txt06部門From = New NnsTextBox.NnsTextBox()
        Me.cbo06部門_F = New System.Windows.Forms.ComboBox()
        Me.lbl06部門NmFrom = New System.Windows.Forms.Label()
        Me.lbl06部門から = New System.Windows.Forms.Label()
        Me.txt06部門To = New NnsTextBox.NnsTextBox()
        Me.cbo06部門_T = New System.Windows.Forms.ComboBox()
        Me.lbl06部門NmTo = New System.Windows.Forms.Label()
        Me.lbl06部門Note = New System.Windows.Forms.Label()
        Me.lbl07仕入 = New System.Windows.Forms.Label()
        Me.txt07仕入From = New NnsTextBox.NnsTextBox()
        Me.cbo07仕入_F = New System.Windows.Forms.ComboBox()
        Me.lbl07仕入NmFrom = New System.Windows.Forms.Label()
        Me.lbl07仕入から = New System.Windows.Forms.Label()
        Me.txt07仕入To = New NnsTextBox.NnsTextBox()
        Me.cbo07仕入_T = New System.Windows.Forms.ComboBox()
        Me.lbl07仕入NmTo = New System.Windows.Forms.Label()
        Me.lbl07仕入Note = New System.Windows.Forms.Label()
        Me.lbl08メーカー = New System.Windows.Forms.Label()
        Me.txt08メーカーFrom = New NnsTextBox.NnsTextBox()
        Me.cbo08メーカー_F = New System.Windows.Forms.ComboBox()
        Me.lbl08メーカーNmFrom = New System.Windows.Forms.Label()
        Me.lbl08メーカーから = New System.Windows.Forms.Label()
        Me.txt08メーカーTo = New NnsTextBox.NnsTextBox()
        Me.cbo08メーカー_T = New System.Windows.Forms.ComboBox()
        Me.lbl08メーカーNmTo = New System.Windows.Forms.Label()
        Me.lbl08メーカーNote = New System.Windows.Forms.Label()
        Me.lbl09クラス = New System.Windows.Forms.Label()
        Me.txt09クラスFrom = New NnsTextBox.NnsTextBox()
        Me.cbo09クラス_F = New System.Windows.Forms.ComboBox()
        Me.lbl09クラスNmFrom = New System.Windows.Forms.Label()
        Me.lbl09クラスから = New System.Windows.Forms.Label()
        Me.txt09クラスTo = New NnsTextBox.NnsTextBox()
        Me.cbo09クラス_T = New System.Windows.Forms.ComboBox()
        Me.lbl09クラスNmTo = New System.Windows.Forms.Label()
        Me.lbl09クラスNote = New System.Windows.Forms.Label()
        Me.lbl10商品 = New System.Windows.Forms.Label()
        Me.txt10商品From = New NnsTextBox.NnsTextBox()
        Me.lbl10商品NmFrom = New System.Windows.Forms.Label()
        Me.lbl10商品から = New System.Windows.Forms.Label()
        Me.txt10商品To = New NnsTextBox.NnsTextBox()
        Me.lbl10商品NmTo = New System.Windows.Forms.Label()
        Me.lbl10商品Note = New System.Windows.Forms.Label()
        Me.lbl11担当 = New System.Windows.Forms.Label()
        Me.txt11担当From = New NnsTextBox.NnsTextBox()
        Me.lbl11担当NmFrom = New System.Windows.Forms.Label()
        Me.lbl11担当から = New System.Windows.Forms.Label()
        Me.txt11担当To = New NnsTextBox.NnsTextBox()
        Me.lbl11担当NmTo = New System.Windows.Forms.Label()
        Me.lbl11担当Note = New System.Windows.Forms.Label()
        Me.lbl12顧客 = New System.Windows.Forms.Label()
        Me.txt12顧客From = New NnsTextBox.NnsTextBox()
        Me.lbl12顧客NmFrom = New System.Windows.Forms.Label()
        Me.lbl12顧客から = New System.Windows.Forms.Label()
        Me.txt12顧客To = New NnsTextBox.NnsTextBox()
        Me.lbl12顧客NmTo = New System.Windows.Forms.Label()
        Me.lbl12顧客Note = New System.Windows.Forms.Label()
        Me.lbl13客層 = New System.Windows.Forms.Label()
        Me.txt13客層From = New NnsTextBox.NnsTextBox()
        Me.lbl13客層NmFrom = New System.Windows.Forms.Label()
        Me.lbl13客層から = New System.Windows.Forms.Label()
        Me.txt13客層To = New NnsTextBox.NnsTextBox()
        Me.lbl13客層NmTo = New System.Windows.Forms.Label()
        Me.lbl13客層Note = New System.Windows.Forms.Label()
        Me.lbl14酒級 = New System.Windows.Forms.Label()
        Me.txt14酒級From = New NnsTextBox.NnsTextBox()
        Me.lbl14酒級NmFrom = New System.Windows.Forms.Label()
        Me.lbl14酒級から = New System.Windows.Forms.Label()
        Me.txt14酒級To = New NnsTextBox.NnsTextBox()
        Me.lbl14酒級NmTo = New System.Windows.Forms.Label()
        Me.lbl14酒級Note = New System.Windows.Forms.Label()
        Me.lbl15レジ番号 = New System.Windows.Forms.Label()
        Me.txt15レジ番号From = New NnsTextBox.NnsTextBox()
        Me.lbl15レジ番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl15レジ番号から = New System.Windows.Forms.Label()
        Me.txt15レジ番号To = New NnsTextBox.NnsTextBox()
        Me.lbl15レジ番号NmTo = New System.Windows.Forms.Label()
        Me.lbl15レジ番号Note = New System.Windows.Forms.Label()
        Me.lbl16棚番号 = New System.Windows.Forms.Label()
        Me.txt16棚番号From = New NnsTextBox.NnsTextBox()
        Me.lbl16棚番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl16棚番号から = New System.Windows.Forms.Label()
        Me.txt16棚番号To = New NnsTextBox.NnsTextBox()
        Me.lbl16棚番号NmTo = New System.Windows.Forms.Label()
        Me.lbl16棚番号Note = New System.Windows.Forms.Label()
        Me.lbl17端末番号 = New System.Windows.Forms.Label()
        Me.txt17端末番号From = New NnsTextBox.NnsTextBox()
        Me.lbl17端末番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl17端末番号から = New System.Windows.Forms.Label()
        Me.txt17端末番号To = New NnsTextBox.NnsTextBox()
        Me.lbl17端末番号NmTo = New System.Windows.Forms.Label()
        Me.lbl17端末番号Note = New System.Windows.Forms.Label()
        Me.lbl18区分 = New System.Windows.Forms.Label()
        Me.txt18区分From = New NnsTextBox.NnsTextBox()
        Me.lbl18区分NmFrom = New System.Windows.Forms.Label()
        Me.lbl18区分から = New System.Windows.Forms.Label()
        Me.txt18区分To = New NnsTextBox.NnsTextBox()
        Me.lbl18区分NmTo = New System.Windows.Forms.Label()
        Me.lbl18区分Note = New System.Windows.Forms.Label()
        Me.lbl19振替区分 = New System.Windows.Forms.Label()
        Me.txt19振替区分From = New NnsTextBox.NnsTextBox()
        Me.lbl19振替区分NmFrom = New System.Windows.Forms.Label()
        Me.lbl19振替区分から = New System.Windows.Forms.Label()
        Me.txt19振替区分To = New NnsTextBox.NnsTextBox()
        Me.lbl19振替区分NmTo = New System.Windows.Forms.Label()
        Me.lbl19振替区分Note = New System.Windows.Forms.Label()
        Me.lbl20伝票番号 = New System.Windows.Forms.Label()
        Me.txt20伝票番号From = New NnsTextBox.NnsTextBox()
        Me.lbl20伝票番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl20伝票番号から = New System.Windows.Forms.Label()
        Me.txt20伝票番号To = New NnsTextBox.NnsTextBox()
        Me.lbl20伝票番号NmTo = New System.Windows.Forms.Label()
        Me.lbl20伝票番号Note = New System.Windows.Forms.Label()
        Me.lbl21特売 = New System.Windows.Forms.Label()
        Me.txt21特売From = New NnsTextBox.NnsTextBox()
        Me.lbl21特売NmFrom = New System.Windows.Forms.Label()
        Me.lbl21特売から = New System.Windows.Forms.Label()
        Me.txt21特売To = New NnsTextBox.NnsTextBox()
        Me.lbl21特売NmTo = New System.Windows.Forms.Label()
        Me.lbl21特売Note = New System.Windows.Forms.Label()
        Me.lbl22委託 = New System.Windows.Forms.Label()
        Me.txt22委託From = New NnsTextBox.NnsTextBox()
        Me.lbl22委託NmFrom = New System.Windows.Forms.Label()
        Me.lbl22委託から = New System.Windows.Forms.Label()
        Me.txt22委託To = New NnsTextBox.NnsTextBox()
        Me.lbl22委託NmTo = New System.Windows.Forms.Label()
        Me.lbl22委託Note = New System.Windows.Forms.Label()
        Me.lbl23移動先店舗 = New System.Windows.Forms.Label()
        Me.txt23移動先店舗From = New NnsTextBox.NnsTextBox()
        Me.lbl23移動先店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl23移動先店舗から = New System.Windows.Forms.Label()
        Me.txt23移動先店舗To = New NnsTextBox.NnsTextBox()
        Me.lbl23移動先店舗NmTo = New System.Windows.Forms.Label()
        Me.lbl23移動先店舗Note = New System.Windows.Forms.Label()
        Me.lbl24年月 = New System.Windows.Forms.Label()
        Me.txt24年月From = New NnsTextBox.NnsTextBox()
        Me.lbl24年月NmFrom = New System.Windows.Forms.Label()
        Me.lbl24年月から = New System.Windows.Forms.Label()
        Me.txt24年月To = New NnsTextBox.NnsTextBox()
        Me.lbl24年月NmTo = New System.Windows.Forms.Label()
        Me.lbl24年月Note = New System.Windows.Forms.Label()
        Me.lbl25伝票日付 = New System.Windows.Forms.Label()
        Me.txt25伝票日付From = New NnsTextBox.NnsTextBox()
        Me.lbl25伝票日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl25伝票日付から = New System.Windows.Forms.Label()
        Me.txt25伝票日付To = New NnsTextBox.NnsTextBox()
        Me.lbl25伝票日付NmTo = New System.Windows.Forms.Label()
        Me.lbl25伝票日付Note = New System.Windows.Forms.Label()
        Me.lbl26入荷日付 = New System.Windows.Forms.Label()
        Me.txt26入荷日付From = New NnsTextBox.NnsTextBox()
        Me.lbl26入荷日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl26入荷日付から = New System.Windows.Forms.Label()
        Me.txt26入荷日付To = New NnsTextBox.NnsTextBox()
        Me.lbl26入荷日付NmTo = New System.Windows.Forms.Label()
        Me.lbl26入荷日付Note = New System.Windows.Forms.Label()
        Me.lbl27発注日付 = New System.Windows.Forms.Label()
        Me.txt27発注日付From = New NnsTextBox.NnsTextBox()
        Me.lbl27発注日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl27発注日付から = New System.Windows.Forms.Label()
        Me.txt27発注日付To = New NnsTextBox.NnsTextBox()
        Me.lbl27発注日付NmTo = New System.Windows.Forms.Label()
        Me.lbl27発注日付Note = New System.Windows.Forms.Label()
        Me.lbl28ダミー1 = New System.Windows.Forms.Label()
        Me.txt28ダミー1From = New NnsTextBox.NnsTextBox()
        Me.lbl28ダミー1NmFrom = New System.Windows.Forms.Label()
        Me.lbl28ダミー1から = New System.Windows.Forms.Label()
        Me.txt28ダミー1To = New NnsTextBox.NnsTextBox()
        Me.lbl28ダミー1NmTo = New System.Windows.Forms.Label()
        Me.lbl28ダミー1Note = New System.Windows.Forms.Label()
        Me.lbl29ダミー2 = New System.Windows.Forms.Label()
        Me.txt29ダミー2From = New NnsTextBox.NnsTextBox()
        Me.lbl29ダミー2NmFrom = New System.Windows.Forms.Label()
        Me.lbl29ダミー2から = New System.Windows.Forms.Label()
        Me.txt29ダミー2To = New NnsTextBox.NnsTextBox()
        Me.lbl29ダミー2NmTo = New System.Windows.Forms.Label()
        Me.lbl29ダミー2Note = New System.Windows.Forms.Label()
        Me.lbl30ダミー3 = New System.Windows.Forms.Label()
        Me.txt30ダミー3From = New NnsTextBox.NnsTextBox()
        Me.lbl30ダミー3NmFrom = New System.Windows.Forms.Label()
        Me.lbl30ダミー3から = New System.Windows.Forms.Label()
        Me.txt30ダミー3To = New NnsTextBox.NnsTextBox()
        Me.lbl30ダミー3NmTo = New System.Windows.Forms.Label()
        Me.lbl30ダミー3Note = New System.Windows.Forms.Label()
        Me.dgvBody = New System.Windows.Forms.DataGridView()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.pnlHead.SuspendLayout()
        Me.gbxMain1.SuspendLayout()
        Me.gbxMain2.SuspendLayout()
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTITLE
        '
        Me.lblTITLE.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTITLE.Location = New System.Drawing.Point(0, 0)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(800, 30)
        Me.lblTITLE.TabIndex = 3
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlHead
        '
        Me.pnlHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHead.Controls.Add(Me.gbxMain1)
        Me.pnlHead.Controls.Add(Me.gbxMain2)
        Me.pnlHead.Controls.Add(Me.lbl01日付)
        Me.pnlHead.Controls.Add(Me.txt01日付From)
        Me.pnlHead.Controls.Add(Me.lbl01日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl01日付から)
        Me.pnlHead.Controls.Add(Me.txt01日付To)
        Me.pnlHead.Controls.Add(Me.lbl01日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl01日付Note)
        Me.pnlHead.Controls.Add(Me.lbl02時間)
        Me.pnlHead.Controls.Add(Me.txt02時間From)
        Me.pnlHead.Controls.Add(Me.lbl02時間NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl02時間から)
        Me.pnlHead.Controls.Add(Me.txt02時間To)
        Me.pnlHead.Controls.Add(Me.lbl02時間NmTo)
        Me.pnlHead.Controls.Add(Me.lbl02時間Note)
        Me.pnlHead.Controls.Add(Me.lbl03店舗)
        Me.pnlHead.Controls.Add(Me.txt03店舗From)
        Me.pnlHead.Controls.Add(Me.cbo03店舗_F)
        Me.pnlHead.Controls.Add(Me.lbl03店舗NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl03店舗から)
        Me.pnlHead.Controls.Add(Me.txt03店舗To)
        Me.pnlHead.Controls.Add(Me.cbo03店舗_T)
        Me.pnlHead.Controls.Add(Me.lbl03店舗NmTo)
        Me.pnlHead.Controls.Add(Me.lbl03店舗Note)
        Me.pnlHead.Controls.Add(Me.lbl04大分類)
        Me.pnlHead.Controls.Add(Me.txt04大分類From)
        Me.pnlHead.Controls.Add(Me.cbo04大分類_F)
        Me.pnlHead.Controls.Add(Me.lbl04大分類NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl04大分類から)
        Me.pnlHead.Controls.Add(Me.txt04大分類To)
        Me.pnlHead.Controls.Add(Me.cbo04大分類_T)
        Me.pnlHead.Controls.Add(Me.lbl04大分類NmTo)
        Me.pnlHead.Controls.Add(Me.lbl04大分類Note)
        Me.pnlHead.Controls.Add(Me.lbl05分類)
        Me.pnlHead.Controls.Add(Me.txt05分類From)
        Me.pnlHead.Controls.Add(Me.cbo05分類_F)
        Me.pnlHead.Controls.Add(Me.lbl05分類NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl05分類から)
        Me.pnlHead.Controls.Add(Me.txt05分類To)
        Me.pnlHead.Controls.Add(Me.cbo05分類_T)
        Me.pnlHead.Controls.Add(Me.lbl05分類NmTo)
        Me.pnlHead.Controls.Add(Me.lbl05分類Note)
        Me.pnlHead.Controls.Add(Me.lbl06部門)
        Me.pnlHead.Controls.Add(Me.txt06部門From)
        Me.pnlHead.Controls.Add(Me.cbo06部門_F)
        Me.pnlHead.Controls.Add(Me.lbl06部門NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl06部門から)
        Me.pnlHead.Controls.Add(Me.txt06部門To)
        Me.pnlHead.Controls.Add(Me.cbo06部門_T)
        Me.pnlHead.Controls.Add(Me.lbl06部門NmTo)
        Me.pnlHead.Controls.Add(Me.lbl06部門Note)
        Me.pnlHead.Controls.Add(Me.lbl07仕入)
        Me.pnlHead.Controls.Add(Me.txt07仕入From)
        Me.pnlHead.Controls.Add(Me.cbo07仕入_F)
        Me.pnlHead.Controls.Add(Me.lbl07仕入NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl07仕入から)
        Me.pnlHead.Controls.Add(Me.txt07仕入To)
        Me.pnlHead.Controls.Add(Me.cbo07仕入_T)
        Me.pnlHead.Controls.Add(Me.lbl07仕入NmTo)
        Me.pnlHead.Controls.Add(Me.lbl07仕入Note)
        Me.pnlHead.Controls.Add(Me.lbl08メーカー)
        Me.pnlHead.Controls.Add(Me.txt08メーカーFrom)
        Me.pnlHead.Controls.Add(Me.cbo08メーカー_F)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNmFrom)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーから)
        Me.pnlHead.Controls.Add(Me.txt08メーカーTo)
        Me.pnlHead.Controls.Add(Me.cbo08メーカー_T)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNmTo)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNote)
        Me.pnlHead.Controls.Add(Me.lbl09クラス)
        Me.pnlHead.Controls.Add(Me.txt09クラスFrom)
        Me.pnlHead.Controls.Add(Me.cbo09クラス_F)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNmFrom)
        Me.pnlHead.Controls.Add(Me.lbl09クラスから)
        Me.pnlHead.Controls.Add(Me.txt09クラスTo)
        Me.pnlHead.Controls.Add(Me.cbo09クラス_T)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNmTo)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNote)
        Me.pnlHead.Controls.Add(Me.lbl10商品)
        Me.pnlHead.Controls.Add(Me.txt10商品From)
        Me.pnlHead.Controls.Add(Me.lbl10商品NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl10商品から)
        Me.pnlHead.Controls.Add(Me.txt10商品To)
        Me.pnlHead.Controls.Add(Me.lbl10商品NmTo)
        Me.pnlHead.Controls.Add(Me.lbl10商品Note)
        Me.pnlHead.Controls.Add(Me.lbl11担当)
        Me.pnlHead.Controls.Add(Me.txt11担当From)
        Me.pnlHead.Controls.Add(Me.lbl11担当NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl11担当から)
        Me.pnlHead.Controls.Add(Me.txt11担当To)
        Me.pnlHead.Controls.Add(Me.lbl11担当NmTo)
        Me.pnlHead.Controls.Add(Me.lbl11担当Note)
        Me.pnlHead.Controls.Add(Me.lbl12顧客)
        Me.pnlHead.Controls.Add(Me.txt12顧客From)
        Me.pnlHead.Controls.Add(Me.lbl12顧客NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl12顧客から)
        Me.pnlHead.Controls.Add(Me.txt12顧客To)
        Me.pnlHead.Controls.Add(Me.lbl12顧客NmTo)
        Me.pnlHead.Controls.Add(Me.lbl12顧客Note)
        Me.pnlHead.Controls.Add(Me.lbl13客層)
        Me.pnlHead.Controls.Add(Me.txt13客層From)
        Me.pnlHead.Controls.Add(Me.lbl13客層NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl13客層から)
        Me.pnlHead.Controls.Add(Me.txt13客層To)
        Me.pnlHead.Controls.Add(Me.lbl13客層NmTo)
        Me.pnlHead.Controls.Add(Me.lbl13客層Note)
        Me.pnlHead.Controls.Add(Me.lbl14酒級)
        Me.pnlHead.Controls.Add(Me.txt14酒級From)
        Me.pnlHead.Controls.Add(Me.lbl14酒級NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl14酒級から)
        Me.pnlHead.Controls.Add(Me.txt14酒級To)
        Me.pnlHead.Controls.Add(Me.lbl14酒級NmTo)
        Me.pnlHead.Controls.Add(Me.lbl14酒級Note)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号)
        Me.pnlHead.Controls.Add(Me.txt15レジ番号From)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号から)
        Me.pnlHead.Controls.Add(Me.txt15レジ番号To)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号Note)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号)
        Me.pnlHead.Controls.Add(Me.txt16棚番号From)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号から)
        Me.pnlHead.Controls.Add(Me.txt16棚番号To)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号Note)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号)
        Me.pnlHead.Controls.Add(Me.txt17端末番号From)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号から)
        Me.pnlHead.Controls.Add(Me.txt17端末番号To)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号Note)
        Me.pnlHead.Controls.Add(Me.lbl18区分)
        Me.pnlHead.Controls.Add(Me.txt18区分From)
        Me.pnlHead.Controls.Add(Me.lbl18区分NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl18区分から)
        Me.pnlHead.Controls.Add(Me.txt18区分To)
        Me.pnlHead.Controls.Add(Me.lbl18区分NmTo)
        Me.pnlHead.Controls.Add(Me.lbl18区分Note)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分)
        Me.pnlHead.Controls.Add(Me.txt19振替区分From)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分から)
        Me.pnlHead.Controls.Add(Me.txt19振替区分To)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分NmTo)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分Note)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号)
        Me.pnlHead.Controls.Add(Me.txt20伝票番号From)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号から)
        Me.pnlHead.Controls.Add(Me.txt20伝票番号To)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号Note)
        Me.pnlHead.Controls.Add(Me.lbl21特売)
        Me.pnlHead.Controls.Add(Me.txt21特売From)
        Me.pnlHead.Controls.Add(Me.lbl21特売NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl21特売から)
        Me.pnlHead.Controls.Add(Me.txt21特売To)
        Me.pnlHead.Controls.Add(Me.lbl21特売NmTo)
        Me.pnlHead.Controls.Add(Me.lbl21特売Note)
        Me.pnlHead.Controls.Add(Me.lbl22委託)
        Me.pnlHead.Controls.Add(Me.txt22委託From)
        Me.pnlHead.Controls.Add(Me.lbl22委託NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl22委託から)
        Me.pnlHead.Controls.Add(Me.txt22委託To)
        Me.pnlHead.Controls.Add(Me.lbl22委託NmTo)
        Me.pnlHead.Controls.Add(Me.lbl22委託Note)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗)
        Me.pnlHead.Controls.Add(Me.txt23移動先店舗From)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗から)
        Me.pnlHead.Controls.Add(Me.txt23移動先店舗To)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗NmTo)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗Note)
        Me.pnlHead.Controls.Add(Me.lbl24年月)
        Me.pnlHead.Controls.Add(Me.txt24年月From)
        Me.pnlHead.Controls.Add(Me.lbl24年月NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl24年月から)
        Me.pnlHead.Controls.Add(Me.txt24年月To)
        Me.pnlHead.Controls.Add(Me.lbl24年月NmTo)
        Me.pnlHead.Controls.Add(Me.lbl24年月Note)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付)
        Me.pnlHead.Controls.Add(Me.txt25伝票日付From)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付から)
        Me.pnlHead.Controls.Add(Me.txt25伝票日付To)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付Note)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付)
        Me.pnlHead.Controls.Add(Me.txt26入荷日付From)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付から)
        Me.pnlHead.Controls.Add(Me.txt26入荷日付To)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付Note)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付)
        Me.pnlHead.Controls.Add(Me.txt27発注日付From)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付から)
        Me.pnlHead.Controls.Add(Me.txt27発注日付To)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付Note)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1)
        Me.pnlHead.Controls.Add(Me.txt28ダミー1From)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1から)
        Me.pnlHead.Controls.Add(Me.txt28ダミー1To)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1NmTo)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1Note)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2)
        Me.pnlHead.Controls.Add(Me.txt29ダミー2From)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2から)
        Me.pnlHead.Controls.Add(Me.txt29ダミー2To)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2NmTo)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2Note)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3)
        Me.pnlHead.Controls.Add(Me.txt30ダミー3From)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3から)
        Me.pnlHead.Controls.Add(Me.txt30ダミー3To)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3NmTo)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3Note)
        Me.pnlHead.Location = New System.Drawing.Point(0, 32)
        Me.pnlHead.Name = "pnlHead"
        Me.pnlHead.Size = New System.Drawing.Size(800, 200)
        Me.pnlHead.TabIndex = 0
        '
        'gbxMain1
        '
        Me.gbxMain1.Controls.Add(Me.rbn1_1)
        Me.gbxMain1.Controls.Add(Me.rbn2_1)
        Me.gbxMain1.Controls.Add(Me.rbn3_1)
        Me.gbxMain1.Controls.Add(Me.rbn4_1)
        Me.gbxMain1.Name = "gbxMain1"
        Me.gbxMain1.Size = New System.Drawing.Size(360, 45)
        Me.gbxMain1.TabStop = False
        Me.gbxMain1.Visible = False
        '
        'rbn1_1
        '
        Me.rbn1_1.Location = New System.Drawing.Point(10, 17)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(84, 20)
        Me.rbn1_1.Visible = False
        '
        'rbn2_1
        '
        Me.rbn2_1.Location = New System.Drawing.Point(96, 17)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(84, 20)
        Me.rbn2_1.Visible = False
        '
        'rbn3_1
        '
        Me.rbn3_1.Location = New System.Drawing.Point(182, 17)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(84, 20)
        Me.rbn3_1.Visible = False
        '
        'rbn4_1
        '
        Me.rbn4_1.Location = New System.Drawing.Point(268, 17)
        Me.rbn4_1.Name = "rbn4_1"
        Me.rbn4_1.Size = New System.Drawing.Size(84, 20)
        Me.rbn4_1.Visible = False
        '
        'gbxMain2
        '
        Me.gbxMain2.Controls.Add(Me.rbn1_2)
        Me.gbxMain2.Controls.Add(Me.rbn2_2)
        Me.gbxMain2.Controls.Add(Me.rbn3_2)
        Me.gbxMain2.Controls.Add(Me.rbn4_2)
        Me.gbxMain2.Name = "gbxMain2"
        Me.gbxMain2.Size = New System.Drawing.Size(360, 45)
        Me.gbxMain2.TabStop = False
        Me.gbxMain2.Visible = False
        '
        'rbn1_2
        '
        Me.rbn1_2.Location = New System.Drawing.Point(10, 17)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(84, 20)
        Me.rbn1_2.Visible = False
        '
        'rbn2_2
        '
        Me.rbn2_2.Location = New System.Drawing.Point(96, 17)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(84, 20)
        Me.rbn2_2.Visible = False
        '
        'rbn3_2
        '
        Me.rbn3_2.Location = New System.Drawing.Point(182, 17)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(84, 20)
        Me.rbn3_2.Visible = False
        '
        'rbn4_2
        '
        Me.rbn4_2.Location = New System.Drawing.Point(268, 17)
        Me.rbn4_2.Name = "rbn4_2"
        Me.rbn4_2.Size = New System.Drawing.Size(84, 20)
        Me.rbn4_2.Visible = False
        '
        'lbl01日付
        '
        Me.lbl01日付.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl01日付.Name = "lbl01日付"
        Me.lbl01日付.Size = New System.Drawing.Size(115, 19)
        Me.lbl01日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl01日付.Visible = False
        '
        'txt01日付From
        '
        Me.txt01日付From.Name = "txt01日付From"
        Me.txt01日付From.Size = New System.Drawing.Size(100, 19)
        Me.txt01日付From.Visible = False
        '
        'lbl01日付NmFrom
        '
        Me.lbl01日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01日付NmFrom.Name = "lbl01日付NmFrom"
        Me.lbl01日付NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl01日付NmFrom.Visible = False
        '
        'lbl01日付から
        '
        Me.lbl01日付から.Name = "lbl01日付から"
        Me.lbl01日付から.Size = New System.Drawing.Size(20, 19)
        Me.lbl01日付から.Text = "～"
        Me.lbl01日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl01日付から.Visible = False
        '
        'txt01日付To
        '
        Me.txt01日付To.Name = "txt01日付To"
        Me.txt01日付To.Size = New System.Drawing.Size(100, 19)
        Me.txt01日付To.Visible = False
        '
        'lbl01日付NmTo
        '
        Me.lbl01日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01日付NmTo.Name = "lbl01日付NmTo"
        Me.lbl01日付NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl01日付NmTo.Visible = False
        '
        'lbl01日付Note
        '
        Me.lbl01日付Note.Name = "lbl01日付Note"
        Me.lbl01日付Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl01日付Note.Visible = False
        '
        'lbl02時間
        '
        Me.lbl02時間.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl02時間.Name = "lbl02時間"
        Me.lbl02時間.Size = New System.Drawing.Size(115, 19)
        Me.lbl02時間.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl02時間.Visible = False
        '
        'txt02時間From
        '
        Me.txt02時間From.Name = "txt02時間From"
        Me.txt02時間From.Size = New System.Drawing.Size(100, 19)
        Me.txt02時間From.Visible = False
        '
        'lbl02時間NmFrom
        '
        Me.lbl02時間NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl02時間NmFrom.Name = "lbl02時間NmFrom"
        Me.lbl02時間NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl02時間NmFrom.Visible = False
        '
        'lbl02時間から
        '
        Me.lbl02時間から.Name = "lbl02時間から"
        Me.lbl02時間から.Size = New System.Drawing.Size(20, 19)
        Me.lbl02時間から.Text = "～"
        Me.lbl02時間から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl02時間から.Visible = False
        '
        'txt02時間To
        '
        Me.txt02時間To.Name = "txt02時間To"
        Me.txt02時間To.Size = New System.Drawing.Size(100, 19)
        Me.txt02時間To.Visible = False
        '
        'lbl02時間NmTo
        '
        Me.lbl02時間NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl02時間NmTo.Name = "lbl02時間NmTo"
        Me.lbl02時間NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl02時間NmTo.Visible = False
        '
        'lbl02時間Note
        '
        Me.lbl02時間Note.Name = "lbl02時間Note"
        Me.lbl02時間Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl02時間Note.Visible = False
        '
        'lbl03店舗
        '
        Me.lbl03店舗.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl03店舗.Name = "lbl03店舗"
        Me.lbl03店舗.Size = New System.Drawing.Size(115, 19)
        Me.lbl03店舗.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl03店舗.Visible = False
        '
        'txt03店舗From
        '
        Me.txt03店舗From.Name = "txt03店舗From"
        Me.txt03店舗From.Size = New System.Drawing.Size(100, 19)
        Me.txt03店舗From.Visible = False
        '
        'cbo03店舗_F
        '
        Me.cbo03店舗_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo03店舗_F.Name = "cbo03店舗_F"
        Me.cbo03店舗_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo03店舗_F.TabStop = False
        Me.cbo03店舗_F.Visible = False
        '
        'lbl03店舗NmFrom
        '
        Me.lbl03店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl03店舗NmFrom.Name = "lbl03店舗NmFrom"
        Me.lbl03店舗NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl03店舗NmFrom.Visible = False
        '
        'lbl03店舗から
        '
        Me.lbl03店舗から.Name = "lbl03店舗から"
        Me.lbl03店舗から.Size = New System.Drawing.Size(20, 19)
        Me.lbl03店舗から.Text = "～"
        Me.lbl03店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl03店舗から.Visible = False
        '
        'txt03店舗To
        '
        Me.txt03店舗To.Name = "txt03店舗To"
        Me.txt03店舗To.Size = New System.Drawing.Size(100, 19)
        Me.txt03店舗To.Visible = False
        '
        'cbo03店舗_T
        '
        Me.cbo03店舗_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo03店舗_T.Name = "cbo03店舗_T"
        Me.cbo03店舗_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo03店舗_T.TabStop = False
        Me.cbo03店舗_T.Visible = False
        '
        'lbl03店舗NmTo
        '
        Me.lbl03店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl03店舗NmTo.Name = "lbl03店舗NmTo"
        Me.lbl03店舗NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl03店舗NmTo.Visible = False
        '
        'lbl03店舗Note
        '
        Me.lbl03店舗Note.Name = "lbl03店舗Note"
        Me.lbl03店舗Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl03店舗Note.Visible = False
        '
        'lbl04大分類
        '
        Me.lbl04大分類.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl04大分類.Name = "lbl04大分類"
        Me.lbl04大分類.Size = New System.Drawing.Size(115, 19)
        Me.lbl04大分類.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl04大分類.Visible = False
        '
        'txt04大分類From
        '
        Me.txt04大分類From.Name = "txt04大分類From"
        Me.txt04大分類From.Size = New System.Drawing.Size(100, 19)
        Me.txt04大分類From.Visible = False
        '
        'cbo04大分類_F
        '
        Me.cbo04大分類_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo04大分類_F.Name = "cbo04大分類_F"
        Me.cbo04大分類_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo04大分類_F.TabStop = False
        Me.cbo04大分類_F.Visible = False
        '
        'lbl04大分類NmFrom
        '
        Me.lbl04大分類NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl04大分類NmFrom.Name = "lbl04大分類NmFrom"
        Me.lbl04大分類NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl04大分類NmFrom.Visible = False
        '
        'lbl04大分類から
        '
        Me.lbl04大分類から.Name = "lbl04大分類から"
        Me.lbl04大分類から.Size = New System.Drawing.Size(20, 19)
        Me.lbl04大分類から.Text = "～"
        Me.lbl04大分類から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl04大分類から.Visible = False
        '
        'txt04大分類To
        '
        Me.txt04大分類To.Name = "txt04大分類To"
        Me.txt04大分類To.Size = New System.Drawing.Size(100, 19)
        Me.txt04大分類To.Visible = False
        '
        'cbo04大分類_T
        '
        Me.cbo04大分類_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo04大分類_T.Name = "cbo04大分類_T"
        Me.cbo04大分類_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo04大分類_T.TabStop = False
        Me.cbo04大分類_T.Visible = False
        '
        'lbl04大分類NmTo
        '
        Me.lbl04大分類NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl04大分類NmTo.Name = "lbl04大分類NmTo"
        Me.lbl04大分類NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl04大分類NmTo.Visible = False
        '
        'lbl04大分類Note
        '
        Me.lbl04大分類Note.Name = "lbl04大分類Note"
        Me.lbl04大分類Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl04大分類Note.Visible = False
        '
        'lbl05分類
        '
        Me.lbl05分類.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl05分類.Name = "lbl05分類"
        Me.lbl05分類.Size = New System.Drawing.Size(115, 19)
        Me.lbl05分類.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl05分類.Visible = False
        '
        'txt05分類From
        '
        Me.txt05分類From.Name = "txt05分類From"
        Me.txt05分類From.Size = New System.Drawing.Size(100, 19)
        Me.txt05分類From.Visible = False
        '
        'cbo05分類_F
        '
        Me.cbo05分類_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo05分類_F.Name = "cbo05分類_F"
        Me.cbo05分類_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo05分類_F.TabStop = False
        Me.cbo05分類_F.Visible = False
        '
        'lbl05分類NmFrom
        '
        Me.lbl05分類NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl05分類NmFrom.Name = "lbl05分類NmFrom"
        Me.lbl05分類NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl05分類NmFrom.Visible = False
        '
        'lbl05分類から
        '
        Me.lbl05分類から.Name = "lbl05分類から"
        Me.lbl05分類から.Size = New System.Drawing.Size(20, 19)
        Me.lbl05分類から.Text = "～"
        Me.lbl05分類から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl05分類から.Visible = False
        '
        'txt05分類To
        '
        Me.txt05分類To.Name = "txt05分類To"
        Me.txt05分類To.Size = New System.Drawing.Size(100, 19)
        Me.txt05分類To.Visible = False
        '
        'cbo05分類_T
        '
        Me.cbo05分類_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo05分類_T.Name = "cbo05分類_T"
        Me.cbo05分類_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo05分類_T.TabStop = False
        Me.cbo05分類_T.Visible = False
        '
        'lbl05分類NmTo
        '
        Me.lbl05分類NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl05分類NmTo.Name = "lbl05分類NmTo"
        Me.lbl05分類NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl05分類NmTo.Visible = False
        '
        'lbl05分類Note
        '
        Me.lbl05分類Note.Name = "lbl05分類Note"
        Me.lbl05分類Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl05分類Note.Visible = False
        '
        'lbl06部門
        '
        Me.lbl06部門.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl06部門.Name = "lbl06部門"
        Me.lbl06部門.Size = New System.Drawing.Size(115, 19)
        Me.lbl06部門.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl06部門.Visible = False
        '
        'txt06部門From
        '
        Me.txt06部門From.Name = "txt06部門From"
        Me.txt06部門From.Size = New System.Drawing.Size(100, 19)
        Me.txt06部門From.Visible = False
        '
        'cbo06部門_F
        '
        Me.cbo06部門_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo06部門_F.Name = "cbo06部門_F"
        Me.cbo06部門_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo06部門_F.TabStop = False
        Me.cbo06部門_F.Visible = False
        '
        'lbl06部門NmFrom
        '
        Me.lbl06部門NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl06部門NmFrom.Name = "lbl06部門NmFrom"
        Me.lbl06部門NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl06部門NmFrom.Visible = False
        '
        'lbl06部門から
        '
        Me.lbl06部門から.Name = "lbl06部門から"
        Me.lbl06部門から.Size = New System.Drawing.Size(20, 19)
        Me.lbl06部門から.Text = "～"
        Me.lbl06部門から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl06部門から.Visible = False
        '
        'txt06部門To
        '
        Me.txt06部門To.Name = "txt06部門To"
        Me.txt06部門To.Size = New System.Drawing.Size(100, 19)
        Me.txt06部門To.Visible = False
        '
        'cbo06部門_T
        '
        Me.cbo06部門_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo06部門_T.Name = "cbo06部門_T"
        Me.cbo06部門_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo06部門_T.TabStop = False
        Me.cbo06部門_T.Visible = False
        '
        'lbl06部門NmTo
        '
        Me.lbl06部門NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl06部門NmTo.Name = "lbl06部門NmTo"
        Me.lbl06部門NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl06部門NmTo.Visible = False
        '
        'lbl06部門Note
        '
        Me.lbl06部門Note.Name = "lbl06部門Note"
        Me.lbl06部門Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl06部門Note.Visible = False
        '
        'lbl07仕入
        '
        Me.lbl07仕入.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl07仕入.Name = "lbl07仕入"
        Me.lbl07仕入.Size = New System.Drawing.Size(115, 19)
        Me.lbl07仕入.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl07仕入.Visible = False
        '
        'txt07仕入From
        '
        Me.txt07仕入From.Name = "txt07仕入From"
        Me.txt07仕入From.Size = New System.Drawing.Size(100, 19)
        Me.txt07仕入From.Visible = False
        '
        'cbo07仕入_F
        '
        Me.cbo07仕入_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo07仕入_F.Name = "cbo07仕入_F"
        Me.cbo07仕入_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo07仕入_F.TabStop = False
        Me.cbo07仕入_F.Visible = False
        '
        'lbl07仕入NmFrom
        '
        Me.lbl07仕入NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入NmFrom.Name = "lbl07仕入NmFrom"
        Me.lbl07仕入NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl07仕入NmFrom.Visible = False
        '
        'lbl07仕入から
        '
        Me.lbl07仕入から.Name = "lbl07仕入から"
        Me.lbl07仕入から.Size = New System.Drawing.Size(20, 19)
        Me.lbl07仕入から.Text = "～"
        Me.lbl07仕入から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl07仕入から.Visible = False
        '
        'txt07仕入To
        '
        Me.txt07仕入To.Name = "txt07仕入To"
        Me.txt07仕入To.Size = New System.Drawing.Size(100, 19)
        Me.txt07仕入To.Visible = False
        '
        'cbo07仕入_T
        '
        Me.cbo07仕入_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo07仕入_T.Name = "cbo07仕入_T"
        Me.cbo07仕入_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo07仕入_T.TabStop = False
        Me.cbo07仕入_T.Visible = False
        '
        'lbl07仕入NmTo
        '
        Me.lbl07仕入NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入NmTo.Name = "lbl07仕入NmTo"
        Me.lbl07仕入NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl07仕入NmTo.Visible = False
        '
        'lbl07仕入Note
        '
        Me.lbl07仕入Note.Name = "lbl07仕入Note"
        Me.lbl07仕入Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl07仕入Note.Visible = False
        '
        'lbl08メーカー
        '
        Me.lbl08メーカー.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl08メーカー.Name = "lbl08メーカー"
        Me.lbl08メーカー.Size = New System.Drawing.Size(115, 19)
        Me.lbl08メーカー.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl08メーカー.Visible = False
        '
        'txt08メーカーFrom
        '
        Me.txt08メーカーFrom.Name = "txt08メーカーFrom"
        Me.txt08メーカーFrom.Size = New System.Drawing.Size(100, 19)
        Me.txt08メーカーFrom.Visible = False
        '
        'cbo08メーカー_F
        '
        Me.cbo08メーカー_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo08メーカー_F.Name = "cbo08メーカー_F"
        Me.cbo08メーカー_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo08メーカー_F.TabStop = False
        Me.cbo08メーカー_F.Visible = False
        '
        'lbl08メーカーNmFrom
        '
        Me.lbl08メーカーNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl08メーカーNmFrom.Name = "lbl08メーカーNmFrom"
        Me.lbl08メーカーNmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl08メーカーNmFrom.Visible = False
        '
        'lbl08メーカーから
        '
        Me.lbl08メーカーから.Name = "lbl08メーカーから"
        Me.lbl08メーカーから.Size = New System.Drawing.Size(20, 19)
        Me.lbl08メーカーから.Text = "～"
        Me.lbl08メーカーから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl08メーカーから.Visible = False
        '
        'txt08メーカーTo
        '
        Me.txt08メーカーTo.Name = "txt08メーカーTo"
        Me.txt08メーカーTo.Size = New System.Drawing.Size(100, 19)
        Me.txt08メーカーTo.Visible = False
        '
        'cbo08メーカー_T
        '
        Me.cbo08メーカー_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo08メーカー_T.Name = "cbo08メーカー_T"
        Me.cbo08メーカー_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo08メーカー_T.TabStop = False
        Me.cbo08メーカー_T.Visible = False
        '
        'lbl08メーカーNmTo
        '
        Me.lbl08メーカーNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl08メーカーNmTo.Name = "lbl08メーカーNmTo"
        Me.lbl08メーカーNmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl08メーカーNmTo.Visible = False
        '
        'lbl08メーカーNote
        '
        Me.lbl08メーカーNote.Name = "lbl08メーカーNote"
        Me.lbl08メーカーNote.Size = New System.Drawing.Size(450, 15)
        Me.lbl08メーカーNote.Visible = False
        '
        'lbl09クラス
        '
        Me.lbl09クラス.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl09クラス.Name = "lbl09クラス"
        Me.lbl09クラス.Size = New System.Drawing.Size(115, 19)
        Me.lbl09クラス.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl09クラス.Visible = False
        '
        'txt09クラスFrom
        '
        Me.txt09クラスFrom.Name = "txt09クラスFrom"
        Me.txt09クラスFrom.Size = New System.Drawing.Size(100, 19)
        Me.txt09クラスFrom.Visible = False
        '
        'cbo09クラス_F
        '
        Me.cbo09クラス_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo09クラス_F.Name = "cbo09クラス_F"
        Me.cbo09クラス_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo09クラス_F.TabStop = False
        Me.cbo09クラス_F.Visible = False
        '
        'lbl09クラスNmFrom
        '
        Me.lbl09クラスNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl09クラスNmFrom.Name = "lbl09クラスNmFrom"
        Me.lbl09クラスNmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl09クラスNmFrom.Visible = False
        '
        'lbl09クラスから
        '
        Me.lbl09クラスから.Name = "lbl09クラスから"
        Me.lbl09クラスから.Size = New System.Drawing.Size(20, 19)
        Me.lbl09クラスから.Text = "～"
        Me.lbl09クラスから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl09クラスから.Visible = False
        '
        'txt09クラスTo
        '
        Me.txt09クラスTo.Name = "txt09クラスTo"
        Me.txt09クラスTo.Size = New System.Drawing.Size(100, 19)
        Me.txt09クラスTo.Visible = False
        '
        'cbo09クラス_T
        '
        Me.cbo09クラス_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo09クラス_T.Name = "cbo09クラス_T"
        Me.cbo09クラス_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo09クラス_T.TabStop = False
        Me.cbo09クラス_T.Visible = False
        '
        'lbl09クラスNmTo
        '
        Me.lbl09クラスNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl09クラスNmTo.Name = "lbl09クラスNmTo"
        Me.lbl09クラスNmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl09クラスNmTo.Visible = False
        '
        'lbl09クラスNote
        '
        Me.lbl09クラスNote.Name = "lbl09クラスNote"
        Me.lbl09クラスNote.Size = New System.Drawing.Size(450, 15)
        Me.lbl09クラスNote.Visible = False
        '
        'lbl10商品
        '
        Me.lbl10商品.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl10商品.Name = "lbl10商品"
        Me.lbl10商品.Size = New System.Drawing.Size(115, 19)
        Me.lbl10商品.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl10商品.Visible = False
        '
        'txt10商品From
        '
        Me.txt10商品From.Name = "txt10商品From"
        Me.txt10商品From.Size = New System.Drawing.Size(100, 19)
        Me.txt10商品From.Visible = False
        '
        'lbl10商品NmFrom
        '
        Me.lbl10商品NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10商品NmFrom.Name = "lbl10商品NmFrom"
        Me.lbl10商品NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl10商品NmFrom.Visible = False
        '
        'lbl10商品から
        '
        Me.lbl10商品から.Name = "lbl10商品から"
        Me.lbl10商品から.Size = New System.Drawing.Size(20, 19)
        Me.lbl10商品から.Text = "～"
        Me.lbl10商品から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl10商品から.Visible = False
        '
        'txt10商品To
        '
        Me.txt10商品To.Name = "txt10商品To"
        Me.txt10商品To.Size = New System.Drawing.Size(100, 19)
        Me.txt10商品To.Visible = False
        '
        'lbl10商品NmTo
        '
        Me.lbl10商品NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10商品NmTo.Name = "lbl10商品NmTo"
        Me.lbl10商品NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl10商品NmTo.Visible = False
        '
        'lbl10商品Note
        '
        Me.lbl10商品Note.Name = "lbl10商品Note"
        Me.lbl10商品Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl10商品Note.Visible = False
        '
        'lbl11担当
        '
        Me.lbl11担当.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl11担当.Name = "lbl11担当"
        Me.lbl11担当.Size = New System.Drawing.Size(115, 19)
        Me.lbl11担当.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl11担当.Visible = False
        '
        'txt11担当From
        '
        Me.txt11担当From.Name = "txt11担当From"
        Me.txt11担当From.Size = New System.Drawing.Size(100, 19)
        Me.txt11担当From.Visible = False
        '
        'lbl11担当NmFrom
        '
        Me.lbl11担当NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当NmFrom.Name = "lbl11担当NmFrom"
        Me.lbl11担当NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl11担当NmFrom.Visible = False
        '
        'lbl11担当から
        '
        Me.lbl11担当から.Name = "lbl11担当から"
        Me.lbl11担当から.Size = New System.Drawing.Size(20, 19)
        Me.lbl11担当から.Text = "～"
        Me.lbl11担当から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl11担当から.Visible = False
        '
        'txt11担当To
        '
        Me.txt11担当To.Name = "txt11担当To"
        Me.txt11担当To.Size = New System.Drawing.Size(100, 19)
        Me.txt11担当To.Visible = False
        '
        'lbl11担当NmTo
        '
        Me.lbl11担当NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当NmTo.Name = "lbl11担当NmTo"
        Me.lbl11担当NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl11担当NmTo.Visible = False
        '
        'lbl11担当Note
        '
        Me.lbl11担当Note.Name = "lbl11担当Note"
        Me.lbl11担当Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl11担当Note.Visible = False
        '
        'lbl12顧客
        '
        Me.lbl12顧客.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl12顧客.Name = "lbl12顧客"
        Me.lbl12顧客.Size = New System.Drawing.Size(115, 19)
        Me.lbl12顧客.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl12顧客.Visible = False
        '
        'txt12顧客From
        '
        Me.txt12顧客From.Name = "txt12顧客From"
        Me.txt12顧客From.Size = New System.Drawing.Size(100, 19)
        Me.txt12顧客From.Visible = False
        '
        'lbl12顧客NmFrom
        '
        Me.lbl12顧客NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客NmFrom.Name = "lbl12顧客NmFrom"
        Me.lbl12顧客NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl12顧客NmFrom.Visible = False
        '
        'lbl12顧客から
        '
        Me.lbl12顧客から.Name = "lbl12顧客から"
        Me.lbl12顧客から.Size = New System.Drawing.Size(20, 19)
        Me.lbl12顧客から.Text = "～"
        Me.lbl12顧客から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl12顧客から.Visible = False
        '
        'txt12顧客To
        '
        Me.txt12顧客To.Name = "txt12顧客To"
        Me.txt12顧客To.Size = New System.Drawing.Size(100, 19)
        Me.txt12顧客To.Visible = False
        '
        'lbl12顧客NmTo
        '
        Me.lbl12顧客NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客NmTo.Name = "lbl12顧客NmTo"
        Me.lbl12顧客NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl12顧客NmTo.Visible = False
        '
        'lbl12顧客Note
        '
        Me.lbl12顧客Note.Name = "lbl12顧客Note"
        Me.lbl12顧客Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl12顧客Note.Visible = False
        '
        'lbl13客層
        '
        Me.lbl13客層.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl13客層.Name = "lbl13客層"
        Me.lbl13客層.Size = New System.Drawing.Size(115, 19)
        Me.lbl13客層.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl13客層.Visible = False
        '
        'txt13客層From
        '
        Me.txt13客層From.Name = "txt13客層From"
        Me.txt13客層From.Size = New System.Drawing.Size(100, 19)
        Me.txt13客層From.Visible = False
        '
        'lbl13客層NmFrom
        '
        Me.lbl13客層NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層NmFrom.Name = "lbl13客層NmFrom"
        Me.lbl13客層NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl13客層NmFrom.Visible = False
        '
        'lbl13客層から
        '
        Me.lbl13客層から.Name = "lbl13客層から"
        Me.lbl13客層から.Size = New System.Drawing.Size(20, 19)
        Me.lbl13客層から.Text = "～"
        Me.lbl13客層から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl13客層から.Visible = False
        '
        'txt13客層To
        '
        Me.txt13客層To.Name = "txt13客層To"
        Me.txt13客層To.Size = New System.Drawing.Size(100, 19)
        Me.txt13客層To.Visible = False
        '
        'lbl13客層NmTo
        '
        Me.lbl13客層NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層NmTo.Name = "lbl13客層NmTo"
        Me.lbl13客層NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl13客層NmTo.Visible = False
        '
        'lbl13客層Note
        '
        Me.lbl13客層Note.Name = "lbl13客層Note"
        Me.lbl13客層Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl13客層Note.Visible = False
        '
        'lbl14酒級
        '
        Me.lbl14酒級.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl14酒級.Name = "lbl14酒級"
        Me.lbl14酒級.Size = New System.Drawing.Size(115, 19)
        Me.lbl14酒級.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl14酒級.Visible = False
        '
        'txt14酒級From
        '
        Me.txt14酒級From.Name = "txt14酒級From"
        Me.txt14酒級From.Size = New System.Drawing.Size(100, 19)
        Me.txt14酒級From.Visible = False
        '
        'lbl14酒級NmFrom
        '
        Me.lbl14酒級NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級NmFrom.Name = "lbl14酒級NmFrom"
        Me.lbl14酒級NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl14酒級NmFrom.Visible = False
        '
        'lbl14酒級から
        '
        Me.lbl14酒級から.Name = "lbl14酒級から"
        Me.lbl14酒級から.Size = New System.Drawing.Size(20, 19)
        Me.lbl14酒級から.Text = "～"
        Me.lbl14酒級から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl14酒級から.Visible = False
        '
        'txt14酒級To
        '
        Me.txt14酒級To.Name = "txt14酒級To"
        Me.txt14酒級To.Size = New System.Drawing.Size(100, 19)
        Me.txt14酒級To.Visible = False
        '
        'lbl14酒級NmTo
        '
        Me.lbl14酒級NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級NmTo.Name = "lbl14酒級NmTo"
        Me.lbl14酒級NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl14酒級NmTo.Visible = False
        '
        'lbl14酒級Note
        '
        Me.lbl14酒級Note.Name = "lbl14酒級Note"
        Me.lbl14酒級Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl14酒級Note.Visible = False
        '
        'lbl15レジ番号
        '
        Me.lbl15レジ番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl15レジ番号.Name = "lbl15レジ番号"
        Me.lbl15レジ番号.Size = New System.Drawing.Size(115, 19)
        Me.lbl15レジ番号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl15レジ番号.Visible = False
        '
        'txt15レジ番号From
        '
        Me.txt15レジ番号From.Name = "txt15レジ番号From"
        Me.txt15レジ番号From.Size = New System.Drawing.Size(100, 19)
        Me.txt15レジ番号From.Visible = False
        '
        'lbl15レジ番号NmFrom
        '
        Me.lbl15レジ番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号NmFrom.Name = "lbl15レジ番号NmFrom"
        Me.lbl15レジ番号NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl15レジ番号NmFrom.Visible = False
        '
        'lbl15レジ番号から
        '
        Me.lbl15レジ番号から.Name = "lbl15レジ番号から"
        Me.lbl15レジ番号から.Size = New System.Drawing.Size(20, 19)
        Me.lbl15レジ番号から.Text = "～"
        Me.lbl15レジ番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl15レジ番号から.Visible = False
        '
        'txt15レジ番号To
        '
        Me.txt15レジ番号To.Name = "txt15レジ番号To"
        Me.txt15レジ番号To.Size = New System.Drawing.Size(100, 19)
        Me.txt15レジ番号To.Visible = False
        '
        'lbl15レジ番号NmTo
        '
        Me.lbl15レジ番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号NmTo.Name = "lbl15レジ番号NmTo"
        Me.lbl15レジ番号NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl15レジ番号NmTo.Visible = False
        '
        'lbl15レジ番号Note
        '
        Me.lbl15レジ番号Note.Name = "lbl15レジ番号Note"
        Me.lbl15レジ番号Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl15レジ番号Note.Visible = False
        '
        'lbl16棚番号
        '
        Me.lbl16棚番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl16棚番号.Name = "lbl16棚番号"
        Me.lbl16棚番号.Size = New System.Drawing.Size(115, 19)
        Me.lbl16棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl16棚番号.Visible = False
        '
        'txt16棚番号From
        '
        Me.txt16棚番号From.Name = "txt16棚番号From"
        Me.txt16棚番号From.Size = New System.Drawing.Size(100, 19)
        Me.txt16棚番号From.Visible = False
        '
        'lbl16棚番号NmFrom
        '
        Me.lbl16棚番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号NmFrom.Name = "lbl16棚番号NmFrom"
        Me.lbl16棚番号NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl16棚番号NmFrom.Visible = False
        '
        'lbl16棚番号から
        '
        Me.lbl16棚番号から.Name = "lbl16棚番号から"
        Me.lbl16棚番号から.Size = New System.Drawing.Size(20, 19)
        Me.lbl16棚番号から.Text = "～"
        Me.lbl16棚番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl16棚番号から.Visible = False
        '
        'txt16棚番号To
        '
        Me.txt16棚番号To.Name = "txt16棚番号To"
        Me.txt16棚番号To.Size = New System.Drawing.Size(100, 19)
        Me.txt16棚番号To.Visible = False
        '
        'lbl16棚番号NmTo
        '
        Me.lbl16棚番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号NmTo.Name = "lbl16棚番号NmTo"
        Me.lbl16棚番号NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl16棚番号NmTo.Visible = False
        '
        'lbl16棚番号Note
        '
        Me.lbl16棚番号Note.Name = "lbl16棚番号Note"
        Me.lbl16棚番号Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl16棚番号Note.Visible = False
        '
        'lbl17端末番号
        '
        Me.lbl17端末番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl17端末番号.Name = "lbl17端末番号"
        Me.lbl17端末番号.Size = New System.Drawing.Size(115, 19)
        Me.lbl17端末番号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl17端末番号.Visible = False
        '
        'txt17端末番号From
        '
        Me.txt17端末番号From.Name = "txt17端末番号From"
        Me.txt17端末番号From.Size = New System.Drawing.Size(100, 19)
        Me.txt17端末番号From.Visible = False
        '
        'lbl17端末番号NmFrom
        '
        Me.lbl17端末番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17端末番号NmFrom.Name = "lbl17端末番号NmFrom"
        Me.lbl17端末番号NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl17端末番号NmFrom.Visible = False
        '
        'lbl17端末番号から
        '
        Me.lbl17端末番号から.Name = "lbl17端末番号から"
        Me.lbl17端末番号から.Size = New System.Drawing.Size(20, 19)
        Me.lbl17端末番号から.Text = "～"
        Me.lbl17端末番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl17端末番号から.Visible = False
        '
        'txt17端末番号To
        '
        Me.txt17端末番号To.Name = "txt17端末番号To"
        Me.txt17端末番号To.Size = New System.Drawing.Size(100, 19)
        Me.txt17端末番号To.Visible = False
        '
        'lbl17端末番号NmTo
        '
        Me.lbl17端末番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17端末番号NmTo.Name = "lbl17端末番号NmTo"
        Me.lbl17端末番号NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl17端末番号NmTo.Visible = False
        '
        'lbl17端末番号Note
        '
        Me.lbl17端末番号Note.Name = "lbl17端末番号Note"
        Me.lbl17端末番号Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl17端末番号Note.Visible = False
        '
        'lbl18区分
        '
        Me.lbl18区分.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl18区分.Name = "lbl18区分"
        Me.lbl18区分.Size = New System.Drawing.Size(115, 19)
        Me.lbl18区分.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl18区分.Visible = False
        '
        'txt18区分From
        '
        Me.txt18区分From.Name = "txt18区分From"
        Me.txt18区分From.Size = New System.Drawing.Size(100, 19)
        Me.txt18区分From.Visible = False
        '
        'lbl18区分NmFrom
        '
        Me.lbl18区分NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分NmFrom.Name = "lbl18区分NmFrom"
        Me.lbl18区分NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl18区分NmFrom.Visible = False
        '
        'lbl18区分から
        '
        Me.lbl18区分から.Name = "lbl18区分から"
        Me.lbl18区分から.Size = New System.Drawing.Size(20, 19)
        Me.lbl18区分から.Text = "～"
        Me.lbl18区分から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl18区分から.Visible = False
        '
        'txt18区分To
        '
        Me.txt18区分To.Name = "txt18区分To"
        Me.txt18区分To.Size = New System.Drawing.Size(100, 19)
        Me.txt18区分To.Visible = False
        '
        'lbl18区分NmTo
        '
        Me.lbl18区分NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分NmTo.Name = "lbl18区分NmTo"
        Me.lbl18区分NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl18区分NmTo.Visible = False
        '
        'lbl18区分Note
        '
        Me.lbl18区分Note.Name = "lbl18区分Note"
        Me.lbl18区分Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl18区分Note.Visible = False
        '
        'lbl19振替区分
        '
        Me.lbl19振替区分.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl19振替区分.Name = "lbl19振替区分"
        Me.lbl19振替区分.Size = New System.Drawing.Size(115, 19)
        Me.lbl19振替区分.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl19振替区分.Visible = False
        '
        'txt19振替区分From
        '
        Me.txt19振替区分From.Name = "txt19振替区分From"
        Me.txt19振替区分From.Size = New System.Drawing.Size(100, 19)
        Me.txt19振替区分From.Visible = False
        '
        'lbl19振替区分NmFrom
        '
        Me.lbl19振替区分NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19振替区分NmFrom.Name = "lbl19振替区分NmFrom"
        Me.lbl19振替区分NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl19振替区分NmFrom.Visible = False
        '
        'lbl19振替区分から
        '
        Me.lbl19振替区分から.Name = "lbl19振替区分から"
        Me.lbl19振替区分から.Size = New System.Drawing.Size(20, 19)
        Me.lbl19振替区分から.Text = "～"
        Me.lbl19振替区分から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl19振替区分から.Visible = False
        '
        'txt19振替区分To
        '
        Me.txt19振替区分To.Name = "txt19振替区分To"
        Me.txt19振替区分To.Size = New System.Drawing.Size(100, 19)
        Me.txt19振替区分To.Visible = False
        '
        'lbl19振替区分NmTo
        '
        Me.lbl19振替区分NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19振替区分NmTo.Name = "lbl19振替区分NmTo"
        Me.lbl19振替区分NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl19振替区分NmTo.Visible = False
        '
        'lbl19振替区分Note
        '
        Me.lbl19振替区分Note.Name = "lbl19振替区分Note"
        Me.lbl19振替区分Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl19振替区分Note.Visible = False
        '
        'lbl20伝票番号
        '
        Me.lbl20伝票番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl20伝票番号.Name = "lbl20伝票番号"
        Me.lbl20伝票番号.Size = New System.Drawing.Size(115, 19)
        Me.lbl20伝票番号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl20伝票番号.Visible = False
        '
        'txt20伝票番号From
        '
        Me.txt20伝票番号From.Name = "txt20伝票番号From"
        Me.txt20伝票番号From.Size = New System.Drawing.Size(100, 19)
        Me.txt20伝票番号From.Visible = False
        '
        'lbl20伝票番号NmFrom
        '
        Me.lbl20伝票番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20伝票番号NmFrom.Name = "lbl20伝票番号NmFrom"
        Me.lbl20伝票番号NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl20伝票番号NmFrom.Visible = False
        '
        'lbl20伝票番号から
        '
        Me.lbl20伝票番号から.Name = "lbl20伝票番号から"
        Me.lbl20伝票番号から.Size = New System.Drawing.Size(20, 19)
        Me.lbl20伝票番号から.Text = "～"
        Me.lbl20伝票番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl20伝票番号から.Visible = False
        '
        'txt20伝票番号To
        '
        Me.txt20伝票番号To.Name = "txt20伝票番号To"
        Me.txt20伝票番号To.Size = New System.Drawing.Size(100, 19)
        Me.txt20伝票番号To.Visible = False
        '
        'lbl20伝票番号NmTo
        '
        Me.lbl20伝票番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20伝票番号NmTo.Name = "lbl20伝票番号NmTo"
        Me.lbl20伝票番号NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl20伝票番号NmTo.Visible = False
        '
        'lbl20伝票番号Note
        '
        Me.lbl20伝票番号Note.Name = "lbl20伝票番号Note"
        Me.lbl20伝票番号Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl20伝票番号Note.Visible = False
        '
        'lbl21特売
        '
        Me.lbl21特売.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl21特売.Name = "lbl21特売"
        Me.lbl21特売.Size = New System.Drawing.Size(115, 19)
        Me.lbl21特売.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21特売.Visible = False
        '
        'txt21特売From
        '
        Me.txt21特売From.Name = "txt21特売From"
        Me.txt21特売From.Size = New System.Drawing.Size(100, 19)
        Me.txt21特売From.Visible = False
        '
        'lbl21特売NmFrom
        '
        Me.lbl21特売NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売NmFrom.Name = "lbl21特売NmFrom"
        Me.lbl21特売NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl21特売NmFrom.Visible = False
        '
        'lbl21特売から
        '
        Me.lbl21特売から.Name = "lbl21特売から"
        Me.lbl21特売から.Size = New System.Drawing.Size(20, 19)
        Me.lbl21特売から.Text = "～"
        Me.lbl21特売から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl21特売から.Visible = False
        '
        'txt21特売To
        '
        Me.txt21特売To.Name = "txt21特売To"
        Me.txt21特売To.Size = New System.Drawing.Size(100, 19)
        Me.txt21特売To.Visible = False
        '
        'lbl21特売NmTo
        '
        Me.lbl21特売NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売NmTo.Name = "lbl21特売NmTo"
        Me.lbl21特売NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl21特売NmTo.Visible = False
        '
        'lbl21特売Note
        '
        Me.lbl21特売Note.Name = "lbl21特売Note"
        Me.lbl21特売Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl21特売Note.Visible = False
        '
        'lbl22委託
        '
        Me.lbl22委託.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl22委託.Name = "lbl22委託"
        Me.lbl22委託.Size = New System.Drawing.Size(115, 19)
        Me.lbl22委託.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl22委託.Visible = False
        '
        'txt22委託From
        '
        Me.txt22委託From.Name = "txt22委託From"
        Me.txt22委託From.Size = New System.Drawing.Size(100, 19)
        Me.txt22委託From.Visible = False
        '
        'lbl22委託NmFrom
        '
        Me.lbl22委託NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22委託NmFrom.Name = "lbl22委託NmFrom"
        Me.lbl22委託NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl22委託NmFrom.Visible = False
        '
        'lbl22委託から
        '
        Me.lbl22委託から.Name = "lbl22委託から"
        Me.lbl22委託から.Size = New System.Drawing.Size(20, 19)
        Me.lbl22委託から.Text = "～"
        Me.lbl22委託から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl22委託から.Visible = False
        '
        'txt22委託To
        '
        Me.txt22委託To.Name = "txt22委託To"
        Me.txt22委託To.Size = New System.Drawing.Size(100, 19)
        Me.txt22委託To.Visible = False
        '
        'lbl22委託NmTo
        '
        Me.lbl22委託NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22委託NmTo.Name = "lbl22委託NmTo"
        Me.lbl22委託NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl22委託NmTo.Visible = False
        '
        'lbl22委託Note
        '
        Me.lbl22委託Note.Name = "lbl22委託Note"
        Me.lbl22委託Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl22委託Note.Visible = False
        '
        'lbl23移動先店舗
        '
        Me.lbl23移動先店舗.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl23移動先店舗.Name = "lbl23移動先店舗"
        Me.lbl23移動先店舗.Size = New System.Drawing.Size(115, 19)
        Me.lbl23移動先店舗.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl23移動先店舗.Visible = False
        '
        'txt23移動先店舗From
        '
        Me.txt23移動先店舗From.Name = "txt23移動先店舗From"
        Me.txt23移動先店舗From.Size = New System.Drawing.Size(100, 19)
        Me.txt23移動先店舗From.Visible = False
        '
        'lbl23移動先店舗NmFrom
        '
        Me.lbl23移動先店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗NmFrom.Name = "lbl23移動先店舗NmFrom"
        Me.lbl23移動先店舗NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl23移動先店舗NmFrom.Visible = False
        '
        'lbl23移動先店舗から
        '
        Me.lbl23移動先店舗から.Name = "lbl23移動先店舗から"
        Me.lbl23移動先店舗から.Size = New System.Drawing.Size(20, 19)
        Me.lbl23移動先店舗から.Text = "～"
        Me.lbl23移動先店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl23移動先店舗から.Visible = False
        '
        'txt23移動先店舗To
        '
        Me.txt23移動先店舗To.Name = "txt23移動先店舗To"
        Me.txt23移動先店舗To.Size = New System.Drawing.Size(100, 19)
        Me.txt23移動先店舗To.Visible = False
        '
        'lbl23移動先店舗NmTo
        '
        Me.lbl23移動先店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗NmTo.Name = "lbl23移動先店舗NmTo"
        Me.lbl23移動先店舗NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl23移動先店舗NmTo.Visible = False
        '
        'lbl23移動先店舗Note
        '
        Me.lbl23移動先店舗Note.Name = "lbl23移動先店舗Note"
        Me.lbl23移動先店舗Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl23移動先店舗Note.Visible = False
        '
        'lbl24年月
        '
        Me.lbl24年月.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl24年月.Name = "lbl24年月"
        Me.lbl24年月.Size = New System.Drawing.Size(115, 19)
        Me.lbl24年月.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl24年月.Visible = False
        '
        'txt24年月From
        '
        Me.txt24年月From.Name = "txt24年月From"
        Me.txt24年月From.Size = New System.Drawing.Size(100, 19)
        Me.txt24年月From.Visible = False
        '
        'lbl24年月NmFrom
        '
        Me.lbl24年月NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24年月NmFrom.Name = "lbl24年月NmFrom"
        Me.lbl24年月NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl24年月NmFrom.Visible = False
        '
        'lbl24年月から
        '
        Me.lbl24年月から.Name = "lbl24年月から"
        Me.lbl24年月から.Size = New System.Drawing.Size(20, 19)
        Me.lbl24年月から.Text = "～"
        Me.lbl24年月から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl24年月から.Visible = False
        '
        'txt24年月To
        '
        Me.txt24年月To.Name = "txt24年月To"
        Me.txt24年月To.Size = New System.Drawing.Size(100, 19)
        Me.txt24年月To.Visible = False
        '
        'lbl24年月NmTo
        '
        Me.lbl24年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24年月NmTo.Name = "lbl24年月NmTo"
        Me.lbl24年月NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl24年月NmTo.Visible = False
        '
        'lbl24年月Note
        '
        Me.lbl24年月Note.Name = "lbl24年月Note"
        Me.lbl24年月Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl24年月Note.Visible = False
        '
        'lbl25伝票日付
        '
        Me.lbl25伝票日付.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl25伝票日付.Name = "lbl25伝票日付"
        Me.lbl25伝票日付.Size = New System.Drawing.Size(115, 19)
        Me.lbl25伝票日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl25伝票日付.Visible = False
        '
        'txt25伝票日付From
        '
        Me.txt25伝票日付From.Name = "txt25伝票日付From"
        Me.txt25伝票日付From.Size = New System.Drawing.Size(100, 19)
        Me.txt25伝票日付From.Visible = False
        '
        'lbl25伝票日付NmFrom
        '
        Me.lbl25伝票日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25伝票日付NmFrom.Name = "lbl25伝票日付NmFrom"
        Me.lbl25伝票日付NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl25伝票日付NmFrom.Visible = False
        '
        'lbl25伝票日付から
        '
        Me.lbl25伝票日付から.Name = "lbl25伝票日付から"
        Me.lbl25伝票日付から.Size = New System.Drawing.Size(20, 19)
        Me.lbl25伝票日付から.Text = "～"
        Me.lbl25伝票日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl25伝票日付から.Visible = False
        '
        'txt25伝票日付To
        '
        Me.txt25伝票日付To.Name = "txt25伝票日付To"
        Me.txt25伝票日付To.Size = New System.Drawing.Size(100, 19)
        Me.txt25伝票日付To.Visible = False
        '
        'lbl25伝票日付NmTo
        '
        Me.lbl25伝票日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25伝票日付NmTo.Name = "lbl25伝票日付NmTo"
        Me.lbl25伝票日付NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl25伝票日付NmTo.Visible = False
        '
        'lbl25伝票日付Note
        '
        Me.lbl25伝票日付Note.Name = "lbl25伝票日付Note"
        Me.lbl25伝票日付Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl25伝票日付Note.Visible = False
        '
        'lbl26入荷日付
        '
        Me.lbl26入荷日付.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl26入荷日付.Name = "lbl26入荷日付"
        Me.lbl26入荷日付.Size = New System.Drawing.Size(115, 19)
        Me.lbl26入荷日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl26入荷日付.Visible = False
        '
        'txt26入荷日付From
        '
        Me.txt26入荷日付From.Name = "txt26入荷日付From"
        Me.txt26入荷日付From.Size = New System.Drawing.Size(100, 19)
        Me.txt26入荷日付From.Visible = False
        '
        'lbl26入荷日付NmFrom
        '
        Me.lbl26入荷日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付NmFrom.Name = "lbl26入荷日付NmFrom"
        Me.lbl26入荷日付NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl26入荷日付NmFrom.Visible = False
        '
        'lbl26入荷日付から
        '
        Me.lbl26入荷日付から.Name = "lbl26入荷日付から"
        Me.lbl26入荷日付から.Size = New System.Drawing.Size(20, 19)
        Me.lbl26入荷日付から.Text = "～"
        Me.lbl26入荷日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl26入荷日付から.Visible = False
        '
        'txt26入荷日付To
        '
        Me.txt26入荷日付To.Name = "txt26入荷日付To"
        Me.txt26入荷日付To.Size = New System.Drawing.Size(100, 19)
        Me.txt26入荷日付To.Visible = False
        '
        'lbl26入荷日付NmTo
        '
        Me.lbl26入荷日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付NmTo.Name = "lbl26入荷日付NmTo"
        Me.lbl26入荷日付NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl26入荷日付NmTo.Visible = False
        '
        'lbl26入荷日付Note
        '
        Me.lbl26入荷日付Note.Name = "lbl26入荷日付Note"
        Me.lbl26入荷日付Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl26入荷日付Note.Visible = False
        '
        'lbl27発注日付
        '
        Me.lbl27発注日付.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl27発注日付.Name = "lbl27発注日付"
        Me.lbl27発注日付.Size = New System.Drawing.Size(115, 19)
        Me.lbl27発注日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl27発注日付.Visible = False
        '
        'txt27発注日付From
        '
        Me.txt27発注日付From.Name = "txt27発注日付From"
        Me.txt27発注日付From.Size = New System.Drawing.Size(100, 19)
        Me.txt27発注日付From.Visible = False
        '
        'lbl27発注日付NmFrom
        '
        Me.lbl27発注日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付NmFrom.Name = "lbl27発注日付NmFrom"
        Me.lbl27発注日付NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl27発注日付NmFrom.Visible = False
        '
        'lbl27発注日付から
        '
        Me.lbl27発注日付から.Name = "lbl27発注日付から"
        Me.lbl27発注日付から.Size = New System.Drawing.Size(20, 19)
        Me.lbl27発注日付から.Text = "～"
        Me.lbl27発注日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl27発注日付から.Visible = False
        '
        'txt27発注日付To
        '
        Me.txt27発注日付To.Name = "txt27発注日付To"
        Me.txt27発注日付To.Size = New System.Drawing.Size(100, 19)
        Me.txt27発注日付To.Visible = False
        '
        'lbl27発注日付NmTo
        '
        Me.lbl27発注日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付NmTo.Name = "lbl27発注日付NmTo"
        Me.lbl27発注日付NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl27発注日付NmTo.Visible = False
        '
        'lbl27発注日付Note
        '
        Me.lbl27発注日付Note.Name = "lbl27発注日付Note"
        Me.lbl27発注日付Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl27発注日付Note.Visible = False
        '
        'lbl28ダミー1
        '
        Me.lbl28ダミー1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl28ダミー1.Name = "lbl28ダミー1"
        Me.lbl28ダミー1.Size = New System.Drawing.Size(115, 19)
        Me.lbl28ダミー1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl28ダミー1.Visible = False
        '
        'txt28ダミー1From
        '
        Me.txt28ダミー1From.Name = "txt28ダミー1From"
        Me.txt28ダミー1From.Size = New System.Drawing.Size(100, 19)
        Me.txt28ダミー1From.Visible = False
        '
        'lbl28ダミー1NmFrom
        '
        Me.lbl28ダミー1NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28ダミー1NmFrom.Name = "lbl28ダミー1NmFrom"
        Me.lbl28ダミー1NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl28ダミー1NmFrom.Visible = False
        '
        'lbl28ダミー1から
        '
        Me.lbl28ダミー1から.Name = "lbl28ダミー1から"
        Me.lbl28ダミー1から.Size = New System.Drawing.Size(20, 19)
        Me.lbl28ダミー1から.Text = "～"
        Me.lbl28ダミー1から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl28ダミー1から.Visible = False
        '
        'txt28ダミー1To
        '
        Me.txt28ダミー1To.Name = "txt28ダミー1To"
        Me.txt28ダミー1To.Size = New System.Drawing.Size(100, 19)
        Me.txt28ダミー1To.Visible = False
        '
        'lbl28ダミー1NmTo
        '
        Me.lbl28ダミー1NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28ダミー1NmTo.Name = "lbl28ダミー1NmTo"
        Me.lbl28ダミー1NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl28ダミー1NmTo.Visible = False
        '
        'lbl28ダミー1Note
        '
        Me.lbl28ダミー1Note.Name = "lbl28ダミー1Note"
        Me.lbl28ダミー1Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl28ダミー1Note.Visible = False
        '
        'lbl29ダミー2
        '
        Me.lbl29ダミー2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl29ダミー2.Name = "lbl29ダミー2"
        Me.lbl29ダミー2.Size = New System.Drawing.Size(115, 19)
        Me.lbl29ダミー2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl29ダミー2.Visible = False
        '
        'txt29ダミー2From
        '
        Me.txt29ダミー2From.Name = "txt29ダミー2From"
        Me.txt29ダミー2From.Size = New System.Drawing.Size(100, 19)
        Me.txt29ダミー2From.Visible = False
        '
        'lbl29ダミー2NmFrom
        '
        Me.lbl29ダミー2NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29ダミー2NmFrom.Name = "lbl29ダミー2NmFrom"
        Me.lbl29ダミー2NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl29ダミー2NmFrom.Visible = False
        '
        'lbl29ダミー2から
        '
        Me.lbl29ダミー2から.Name = "lbl29ダミー2から"
        Me.lbl29ダミー2から.Size = New System.Drawing.Size(20, 19)
        Me.lbl29ダミー2から.Text = "～"
        Me.lbl29ダミー2から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl29ダミー2から.Visible = False
        '
        'txt29ダミー2To
        '
        Me.txt29ダミー2To.Name = "txt29ダミー2To"
        Me.txt29ダミー2To.Size = New System.Drawing.Size(100, 19)
        Me.txt29ダミー2To.Visible = False
        '
        'lbl29ダミー2NmTo
        '
        Me.lbl29ダミー2NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29ダミー2NmTo.Name = "lbl29ダミー2NmTo"
        Me.lbl29ダミー2NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl29ダミー2NmTo.Visible = False
        '
        'lbl29ダミー2Note
        '
        Me.lbl29ダミー2Note.Name = "lbl29ダミー2Note"
        Me.lbl29ダミー2Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl29ダミー2Note.Visible = False
        '
        'lbl30ダミー3
        '
        Me.lbl30ダミー3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl30ダミー3.Name = "lbl30ダミー3"
        Me.lbl30ダミー3.Size = New System.Drawing.Size(115, 19)
        Me.lbl30ダミー3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl30ダミー3.Visible = False
        '
        'txt30ダミー3From
        '
        Me.txt30ダミー3From.Name = "txt30ダミー3From"
        Me.txt30ダミー3From.Size = New System.Drawing.Size(100, 19)
        Me.txt30ダミー3From.Visible = False
        '
        'lbl30ダミー3NmFrom
        '
        Me.lbl30ダミー3NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3NmFrom.Name = "lbl30ダミー3NmFrom"
        Me.lbl30ダミー3NmFrom.Size = New System.Drawing.Size(180, 19)
        Me.lbl30ダミー3NmFrom.Visible = False
        '
        'lbl30ダミー3から
        '
        Me.lbl30ダミー3から.Name = "lbl30ダミー3から"
        Me.lbl30ダミー3から.Size = New System.Drawing.Size(20, 19)
        Me.lbl30ダミー3から.Text = "～"
        Me.lbl30ダミー3から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl30ダミー3から.Visible = False
        '
        'txt30ダミー3To
        '
        Me.txt30ダミー3To.Name = "txt30ダミー3To"
        Me.txt30ダミー3To.Size = New System.Drawing.Size(100, 19)
        Me.txt30ダミー3To.Visible = False
        '
        'lbl30ダミー3NmTo
        '
        Me.lbl30ダミー3NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3NmTo.Name = "lbl30ダミー3NmTo"
        Me.lbl30ダミー3NmTo.Size = New System.Drawing.Size(180, 19)
        Me.lbl30ダミー3NmTo.Visible = False
        '
        'lbl30ダミー3Note
        '
        Me.lbl30ダミー3Note.Name = "lbl30ダミー3Note"
        Me.lbl30ダミー3Note.Size = New System.Drawing.Size(450, 15)
        Me.lbl30ダミー3Note.Visible = False
        '
        'dgvBody
        '
        Me.dgvBody.AllowUserToAddRows = False
        Me.dgvBody.AllowUserToDeleteRows = False
        Me.dgvBody.ColumnHeadersHeight = 22
        Me.dgvBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBody.Location = New System.Drawing.Point(14, 237)
        Me.dgvBody.MultiSelect = False
        Me.dgvBody.Name = "dgvBody"
        Me.dgvBody.ReadOnly = True
        Me.dgvBody.RowHeadersVisible = False
        Me.dgvBody.RowTemplate.Height = 18
        Me.dgvBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBody.Size = New System.Drawing.Size(752, 225)
        Me.dgvBody.TabIndex = 1
        Me.dgvBody.Visible = False
        '
        'lblMemo1
        '
        Me.lblMemo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMemo1.Location = New System.Drawing.Point(0, 468)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(800, 24)
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(2, 496)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(796, 99)
        Me.CntFP.TabIndex = 2
        Me.CntFP.TabStop = False
        '
        'mFrmSYOHN_H_Out
        '
        Me.ClientSize = New System.Drawing.Size(800, 597)
        Me.Controls.Add(Me.lblTITLE)
        Me.Controls.Add(Me.pnlHead)
        Me.Controls.Add(Me.dgvBody)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "mFrmSYOHN_H_Out"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlHead.ResumeLayout(False)
        Me.gbxMain1.ResumeLayout(False)
        Me.gbxMain2.ResumeLayout(False)
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents dgvBody As System.Windows.Forms.DataGridView
    Friend WithEvents lbl12顧客Note As System.Windows.Forms.Label
    Friend WithEvents lbl24年月Note As System.Windows.Forms.Label
    Friend WithEvents lbl13客層Note As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl18区分Note As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl21特売Note As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分Note As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号Note As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級Note As System.Windows.Forms.Label
    Friend WithEvents lbl11担当Note As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗Note As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl22委託Note As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl24年月NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2Note As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1Note As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3Note As System.Windows.Forms.Label
    Friend WithEvents gbxMain2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl07仕入Note As System.Windows.Forms.Label
    Friend WithEvents lbl10商品Note As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNote As System.Windows.Forms.Label
    Friend WithEvents lbl02時間Note As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類Note As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類Note As System.Windows.Forms.Label
    Friend WithEvents lbl01日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNote As System.Windows.Forms.Label
    Friend WithEvents lbl06部門Note As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2 As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗Note As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1 As System.Windows.Forms.Label
    Friend WithEvents lbl06部門 As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗から As System.Windows.Forms.Label
    Friend WithEvents lbl03店舗 As System.Windows.Forms.Label
    Friend WithEvents lbl06部門から As System.Windows.Forms.Label
    Friend WithEvents lbl06部門NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl06部門NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカー As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーから As System.Windows.Forms.Label
    Friend WithEvents lbl08メーカーNmTo As System.Windows.Forms.Label
    Friend WithEvents lbl09クラス As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスから As System.Windows.Forms.Label
    Friend WithEvents lbl09クラスNmTo As System.Windows.Forms.Label
    Friend WithEvents lbl01日付 As System.Windows.Forms.Label
    Friend WithEvents lbl01日付から As System.Windows.Forms.Label
    Friend WithEvents lbl01日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl01日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類 As System.Windows.Forms.Label
    Friend WithEvents lbl05分類から As System.Windows.Forms.Label
    Friend WithEvents lbl05分類NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl05分類NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類 As System.Windows.Forms.Label
    Friend WithEvents lbl04大分類から As System.Windows.Forms.Label
    Friend WithEvents lbl02時間 As System.Windows.Forms.Label
    Friend WithEvents lbl02時間から As System.Windows.Forms.Label
    Friend WithEvents lbl02時間NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl02時間NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl10商品 As System.Windows.Forms.Label
    Friend WithEvents lbl10商品から As System.Windows.Forms.Label
    Friend WithEvents lbl10商品NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl10商品NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入 As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入から As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl07仕入NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3 As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付 As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付 As System.Windows.Forms.Label
    Friend WithEvents lbl24年月 As System.Windows.Forms.Label
    Friend WithEvents lbl22委託 As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl21特売 As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号 As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl13客層 As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付から As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客 As System.Windows.Forms.Label
    Friend WithEvents lbl11担当 As System.Windows.Forms.Label
    Friend WithEvents lbl22委託NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl18区分NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl13客層NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl11担当NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl30ダミー3から As System.Windows.Forms.Label
    Friend WithEvents lbl29ダミー2から As System.Windows.Forms.Label
    Friend WithEvents lbl28ダミー1から As System.Windows.Forms.Label
    Friend WithEvents lbl27発注日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付から As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付から As System.Windows.Forms.Label
    Friend WithEvents lbl22委託から As System.Windows.Forms.Label
    Friend WithEvents lbl24年月から As System.Windows.Forms.Label
    Friend WithEvents lbl18区分から As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号から As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号から As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号から As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級から As System.Windows.Forms.Label
    Friend WithEvents lbl13客層から As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客から As System.Windows.Forms.Label
    Friend WithEvents lbl11担当から As System.Windows.Forms.Label
    Friend WithEvents lbl25伝票日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号 As System.Windows.Forms.Label
    Friend WithEvents lbl24年月NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl22委託NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl18区分 As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級 As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl18区分NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号 As System.Windows.Forms.Label
    Friend WithEvents lbl16棚番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl15レジ番号NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl14酒級NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl13客層NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl12顧客NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付 As System.Windows.Forms.Label
    Friend WithEvents lbl20伝票番号から As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分から As System.Windows.Forms.Label
    Friend WithEvents lbl21特売NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl21特売から As System.Windows.Forms.Label
    Friend WithEvents lbl21特売NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗 As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗から As System.Windows.Forms.Label
    Friend WithEvents lbl23移動先店舗NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl17端末番号 As System.Windows.Forms.Label
    Friend WithEvents lbl19振替区分 As System.Windows.Forms.Label
    Friend WithEvents lbl26入荷日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl11担当NmTo As System.Windows.Forms.Label
    Friend WithEvents cbo03店舗_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo03店舗_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo06部門_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo06部門_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo08メーカー_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo08メーカー_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo09クラス_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo09クラス_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo04大分類_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo04大分類_T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo05分類_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo05分類_T As System.Windows.Forms.ComboBox
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents cbo07仕入_F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo07仕入_T As System.Windows.Forms.ComboBox
    Friend WithEvents gbxMain1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_1 As System.Windows.Forms.RadioButton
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

    Public mintInMode As Integer    '0:親画面   1:サブ画面
    Public mintInKaisya As Integer
    Public mintInMaster As Integer
    Public mintInTenpo As Integer

    Public mlngOutCD As Long
    Public mstrOutNM As String
    Public mblnOutFlag As Boolean

    Private mstrXml画面定義_File As String

    Private mblnChk_Cancel As Boolean
    Private mblnERR_On As Boolean
    Private mblnFButton_On As Boolean   '### 20060919

    Private mstrSQL As String
    Private mstrSQL_Main As String
    Private mstrSQL_Where As String
    Private mstrSQL_Order As String

    Private mstrCd As String
    Private mstrNm As String


    Private mTxtBox As NnsTextBox.NnsTextBox
    Private mblOutFlag As Boolean
    Private mblnDataGridSet As Boolean


    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F印刷 As Integer = 5
    Private Const F即印刷 As Integer = 6
    Private Const FＰＤＦ As Integer = 7
    Private Const FＣＳＶ As Integer = 8
    Private Const F検索 As Integer = 11
    Private Const F選択 As Integer = 12
    Private Const F担当 As Integer = 13
    Private Const F設定 As Integer = 17

    Private Const C_タイトル As Integer = 0
    Private Const C_日付 As Integer = 1
    Private Const C_時間 As Integer = 2
    Private Const C_店舗 As Integer = 3
    Private Const C_大分類 As Integer = 4
    Private Const C_分類 As Integer = 5
    Private Const C_部門 As Integer = 6
    Private Const C_仕入 As Integer = 7
    Private Const C_メーカー As Integer = 8
    Private Const C_クラス As Integer = 9
    Private Const C_商品 As Integer = 10
    Private Const C_担当 As Integer = 11
    Private Const C_顧客 As Integer = 12
    Private Const C_客層 As Integer = 13
    Private Const C_酒級 As Integer = 14
    Private Const C_レジ番号 As Integer = 15
    Private Const C_棚番号 As Integer = 16
    Private Const C_端末番号 As Integer = 17
    Private Const C_区分 As Integer = 18
    Private Const C_振替区分 As Integer = 19
    Private Const C_伝票番号 As Integer = 20
    Private Const C_特売 As Integer = 21
    Private Const C_委託 As Integer = 22
    Private Const C_移動先店舗 As Integer = 23
    Private Const C_年月 As Integer = 24
    Private Const C_伝票日付 As Integer = 25
    Private Const C_入荷日付 As Integer = 26
    Private Const C_発注日付 As Integer = 27

    Private Const C_ダミー1 As Integer = 28
    Private Const C_ダミー2 As Integer = 29
    Private Const C_ダミー3 As Integer = 30

    Private Const C_ラジオボタン1 As Integer = 1
    Private Const C_ラジオボタン2 As Integer = 2
    Private Const C_有効 As Integer = 1
    Private Const C_無効 As Integer = 0

    Private Const C_基本 As Integer = 0
    Private Const C_バラ As Integer = 1

    Private intSaveClassLeft As Integer
    Private intSaveClassSize As Integer
    Private intSaveMakerLeft As Integer
    Private intSaveMakerSize As Integer
    Private intSaveSiireLeft As Integer
    Private intSaveSiireSize As Integer
    Private intSaveBunriLeft As Integer
    Private intSaveBunriSize As Integer
    Private intSaveDbnriLeft As Integer
    Private intsaveDbnriSize As Integer
    Private intSaveTenpoLeft As Integer
    Private intSaveTenpoSize As Integer

    Private Const C_Left_FrTx As Integer = 121
    Private Const C_Left_FrCm As Integer = 223
    Private Const C_Left_FrNm As Integer = 244
    Private Const C_Left_Kara As Integer = 426
    Private Const C_Left_ToTx As Integer = 448
    Private Const C_Left_ToCm As Integer = 549
    Private Const C_Left_ToNm As Integer = 570

    Private Const C_Top_Note As Integer = 22

    Private intStartLine As Integer
    Private intEndLine As Integer

    Private intSaveBumonLeft As Integer
    Private intSaveBumonSize As Integer

End Class
