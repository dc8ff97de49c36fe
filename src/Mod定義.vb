''' <summary>
''' 共通定義
''' </summary>
Module Mod定義

    Public Const C_ON As Integer = 1

    '項目番号
    Public Const C_仕入先 As Integer = 7
    Public Const C_商品 As Integer = 10
    Public Const C_酒級 As Integer = 14
    Public Const C_レジ番号 As Integer = 15

    'ファンクションキー表示
    Public Enum e_FNC
        MASTER = 5
        PRINT = 6
    End Enum

    'メッセージ番号
    Public Enum e_MEG
        EXTREMITY = 16
    End Enum

    '項目の有効
    Public Enum e_IncDec
        Increace = 1
    End Enum

    '印刷種別
    Public Enum e_PrintType
        Preview = 1
        Printer = 2
    End Enum

End Module
