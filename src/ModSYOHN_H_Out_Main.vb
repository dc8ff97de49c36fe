''' <summary>
''' 商品発注マスタ出力処理 共通変数
''' </summary>
Module ModSYOHN_H_Out_Main

    Public Const gstrPGMID As String = "SYOHN_H_Out"

#Region "共通オブジェクト"
    ''' <summary>
    ''' mFrmRptPrint takes the PDF output path from this object's mstrCSV_Write_File_Name, so that
    ''' value has to be set before a PDF print is run.
    ''' </summary>
    Public gobjCommDB As New clsCommDB.mclsCommDB()

    ''' <summary>
    ''' Each master object gets its company code from gintIni会社 just before the form's loader fills
    ''' the matching gdtb table through it.
    ''' </summary>
    Public gobjTenpo As New clsMaster.mclsMaster("TENPO")
    Public gobjDbnri As New clsMaster.mclsMaster("DBNRI")
    Public gobjBunri As New clsMaster.mclsMaster("BUNRI")
    Public gobjBumon As New clsMaster.mclsMaster("BUMON")
    Public gobjSiire As New clsMaster.mclsMaster("SIIRE")
    Public gobjMaker As New clsMaster.mclsMaster("MAKER")
    Public gobjClass As New clsMaster.mclsMaster("CLASS")
    Public gobjSyohn As New clsMaster.mclsMaster("SYOHN")
    Public gobjTanto As New clsMaster.mclsMaster("TANTO")
    Public gobjRegmf As New clsMaster.mclsMaster("REGMF")
    Public gobjKmf As New clsMaster.mclsKMF()
    Public gobjSname As New clsMaster.mclsMaster("SNAME")
    Public gobjSystm As New clsMaster.mclsMaster("SYSTM")
    Public gobjSetmf As New clsMaster.mclsSETMF()

    Public gFrmMs_Get As New FrmMs_Get.mFrmMs_Get()
    Public gFrmモニター明細 As New FrmMonitor.mFrmモニター明細()
    Public gobjPassWord As New FrmPassWord.mFrmPassWord()

    'ファンクションキーパネル(印刷処理用)
    Public gcntFP As cntFkeyPanel86.cntFkeyPanel86
    '印刷種別 1:プレビュー 2:プリンター 3:ＰＤＦ
    Public gintPrintType As Integer
#End Region

#Region "マスターデータ"
    ''' <summary>
    ''' These tables start with no columns. The form's loaders add CD and NM columns and fill a
    ''' table only while it has none, so each table is loaded once and then reused, and the combo
    ''' lists bind to it directly.
    ''' </summary>
    Public gdtbTenpo As New DataTable()
    Public gdtbDbnri As New DataTable()
    Public gdtbBunri As New DataTable()
    Public gdtbBumon As New DataTable()
    Public gdtbSiire As New DataTable()
    Public gdtbMaker As New DataTable()
    Public gdtbClass As New DataTable()
    ''' <summary>
    ''' Unlike the other code tables, the staff table keys on a Long CD.
    ''' </summary>
    Public gdtbTanto As New DataTable()
    ''' <summary>
    ''' Keyed on TENPO plus CD, so a register code can repeat across stores while each pair stays
    ''' unique.
    ''' </summary>
    Public gdtbRegmf As New DataTable()
    ''' <summary>
    ''' Keyed on MAIN plus a Long SUB, so only the pair has to be unique.
    ''' </summary>
    Public gdtbSname As New DataTable()
    '検索結果
    Public gDBTable As DataTable
#End Region

#Region "実行状態"
    Public gstrVER As String
    Public gstrAPL_PATH As String
    Public gblnDBOpen As Boolean
    Public gbln強制終了 As Boolean
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer
    Public gintTenpo As Integer
    Public gstrTenpoNm As String
    Public gHeaderTitle As String
#End Region

#Region "初期設定.xml"
    ''' <summary>
    ''' Each loader copies this into its master object before filling the table, so it must be set
    ''' before the first load; changing it later does not reload a table that already has columns.
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintIni複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    ''' <summary>
    ''' Set as the printer name when mFrmRptPrint prints straight to the printer.
    ''' </summary>
    Public gstrIniプリンター As String
    Public gintIniTotalPage As Integer
#End Region

#Region "ファンクションキーの色"
    Public gcolB表示 As Color = Color.LightSkyBlue
    Public gcolF表示 As Color = Color.Black
    Public gcolB即印字 As Color = Color.LightGreen
    Public gcolF即印字 As Color = Color.Black
    Public gcolBＰＤＦ As Color = Color.Khaki
    Public gcolFＰＤＦ As Color = Color.Black
    Public gcolBＣＳＶ As Color = Color.PaleTurquoise
    Public gcolFＣＳＶ As Color = Color.Black
#End Region

#Region "画面定義"
    ''' <summary>画面定義の１項目（SYOHN_H_Out.xml の要素 1～18）</summary>
    Public Class udt項目Data
        ''' <summary>
        ''' Strings start as "", so an item that is never set gives an empty name rather than
        ''' Nothing.
        ''' </summary>
        Public mstrName As String = ""
        Public mintFlag As Integer
        Public mintKey As Integer
        Public mintPosX As Integer
        Public mintPosY As Integer
        Public mintIndex As Integer
        Public mintTabStop As Integer
        Public mintHome As Integer
        Public mintOrder As Integer
        Public mintNoteFlag As Integer
        Public mstrNoteContents As String = ""
        Public mintToTxtFlag As Integer
        Public mlngInitFrom As Long
        Public mlngInitTo As Long
        Public mintNnsMaxByte As Integer
        Public mintCopyFlag As Integer
        Public mstrMemo1 As String = ""
        Public mstrMemo2 As String = ""
    End Class

    ''' <summary>ラジオボタンのグループ定義</summary>
    Public Structure udtラジオボタン項目Data
        Public mintFlag As Integer
        ''' <summary>
        ''' Structure fields cannot have initializers, so this and the other strings here are
        ''' Nothing until assigned, unlike the "" defaults in udt項目Data.
        ''' </summary>
        Public mstrGbxNm As String
        Public mintRbnFlag1 As Integer
        Public mstrSumNm1 As String
        Public mstrRbnNm1 As String
        Public mintRbnFlag2 As Integer
        Public mstrSumNm2 As String
        Public mstrRbnNm2 As String
        Public mintRbnFlag3 As Integer
        Public mstrSumNm3 As String
        Public mstrRbnNm3 As String
        Public mintRbnFlag4 As Integer
        Public mstrSumNm4 As String
        Public mstrRbnNm4 As String
        Public mintLocationX As Integer
        Public mintLocationY As Integer
        Public mintSizeWidth As Integer
        Public mintSizeHeight As Integer
    End Structure

    ''' <summary>検索条件の１項目</summary>
    Public Structure udtPara
        ''' <summary>
        ''' A new udtPara has this flag False and both bounds 0, so every element of gPara基本 starts
        ''' that way.
        ''' </summary>
        Public blnWhereFlag As Boolean
        Public lngFrom As Long
        Public lngTo As Long
    End Structure

    '項目番号 0（タイトル）～30
    Public gudt項目Data As List(Of udt項目Data) = Enumerable.Range(0, 31).Select(Function(i) New udt項目Data()).ToList()
    ''' <summary>
    ''' Upper bound 2 gives three groups, indices 0 to 2; the list above holds 31 items, 0 to 30,
    ''' each its own object because Select creates a new one per index.
    ''' </summary>
    Public gudtラジオボタン項目Data(2) As udtラジオボタン項目Data
    ''' <summary>
    ''' Declared with no size, so it is Nothing until an array is assigned.
    ''' </summary>
    Public gstr帳票ヘッダ項目Data() As String
    '検索条件（帳票の条件欄）
    Public gPara基本(30) As udtPara
#End Region

End Module
