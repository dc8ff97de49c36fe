''' <summary>
''' 共通定義
''' </summary>
Module Mod定義

    Public Const C_ON As Integer = 1

    'ファンクションキー表示
    Public Enum e_FNC
        MASTER = 5
        PRINT = 6
    End Enum

    'メッセージ番号
    Public Enum e_MEG
        EXTREMITY = 16
    End Enum

    '印刷種別
    Public Enum e_PrintType
        Preview = 1
        ''' <summary>
        ''' PDF output, type 3, has no member here; mFrmRptPrint tests it as a literal 3.
        ''' </summary>
        Printer = 2
    End Enum

End Module
