' Windows form holding per-screen state (item flag arrays, an XmlData screen definition with its
' serializer, a Shift_JIS encoding, a TextBox array, record counters and an Oracle connection)
' that releases its designer components on dispose.
Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; on the finalizer path only base
        ' cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。

    '項目の有効フラグ
    Public mblnIn有効(50) As Boolean
    Public mbln有効(50) As Boolean

    '項目の数
    Private mintMax_項目 As Integer = 60

    Private mstr画面定義_File As String = "\INI\SYOHN_H_Out.xml"

    Private Shift_JIS As System.Text.Encoding = _
        System.Text.Encoding.GetEncoding("Shift_JIS")

    Public mXml画面定義 As New XmlData()
    Private serializer As _
        System.Xml.Serialization.XmlSerializer = _
            New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

    ''' <summary>
    ''' VB bounds are upper indices, so this holds 61 elements (0 to 60).
    ''' </summary>
    Private cntTextBox(mintMax_項目) As TextBox
    Private Fkey(24) As Boolean
    Private mconCONTROL As System.Windows.Forms.Control = New System.Windows.Forms.Control

    Private mdecRec_Cnt As Decimal = 0
    Private mdecRec_Cnt_M As Decimal = 0
    Private mdecRec_Cnt_T As Decimal = 0

    Private mintHomeFlag As Integer = 0

    'この画面のコネクション（Load または CommDB が設定するまでは閉じたまま）
    Private mcnnMate As New OracleConnection()

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
