' Stand-in for the suite's common DB class clsCommDB.mclsCommDB: the settings in INI\初期設定.xml,
' the connection, the server's date and time, the message table, the save dialog with its CSV
' lines, and the log.

Namespace clsCommDB

    ''' <summary>INI\初期設定.xml, the settings of this terminal.</summary>
    <Xml.Serialization.XmlRoot("XmlData")>
    Public Class Xml初期設定Data
        Public Xml会社 As Integer
        Public Xml店舗 As Integer
        Public Xml名称 As String
        Public Xml端末 As Integer
        Public Xml端末名称 As String
        Public Xml担当者 As Long
        Public Xml複数起動 As Integer
        ''' <summary>The database connection string.</summary>
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As Integer
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As Integer
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As Integer
        Public Xml担当Level As Integer
        Public XmlメンテMode As Integer
        Public Xml実行チェック As Boolean
        ''' <summary>No password until the settings give one: a typed password is never negative.</summary>
        Public XmlSuperPassWord As Integer = -1
        Public XmlPrintNo As Integer
        Public Xml検索 As Integer
        Public Xml処理店舗 As Integer
        Public Xmlプリンター As String
        Public XmlTotalPage As Integer
    End Class

    Public Class mclsCommDB

        Private Shared ReadOnly Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Public mstrPATH As String
        Public mcnnMate As New OracleConnection()
        Public Xml初期設定 As New Xml初期設定Data()
        Public gintSYS_TYPE As Integer
        Public mstrSYSTEM_DIR As String
        Public mstrLOG_Path As String
        Public mstrMs_Log As String

        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer

        Public mstrMsg_1 As String
        Public mstrMsg_2 As String

        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_Filter As String
        Public mstrCSV_Write_Filter_Chk As String
        Public mstrCSV_Write_File_Name As String
        ''' <summary>0 chosen, 1 cancelled, 2 not the wanted extension, 9 an error.</summary>
        Public mintCSV_Write_Status As Integer

        ''' <summary>Reads INI\初期設定.xml under mstrPATH; relative paths in it are taken from mstrPATH.</summary>
        Public Function pfc共通開始(ByVal objForm As Object) As Boolean
            Try
                Dim serializer As New Xml.Serialization.XmlSerializer(GetType(Xml初期設定Data))
                Using reader As New StreamReader(Path.Combine(mstrPATH, "INI", "初期設定.xml"))
                    Xml初期設定 = CType(serializer.Deserialize(reader), Xml初期設定Data)
                End Using
                With Xml初期設定
                    .XmlCSV_READ_PATH = fncFullPath(.XmlCSV_READ_PATH)
                    .XmlCSV_WRITE_PATH = fncFullPath(.XmlCSV_WRITE_PATH)
                    .XmlEXCEL_PATH = fncFullPath(.XmlEXCEL_PATH)
                    .XmlPDF_PATH = fncFullPath(.XmlPDF_PATH)
                    .XmlLOG_PATH = fncFullPath(.XmlLOG_PATH)
                    mstrLOG_Path = .XmlLOG_PATH
                    mstrMs_Log = .XmlLOG
                End With
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Function fncFullPath(ByVal strPath As String) As String
            If String.IsNullOrEmpty(strPath) OrElse Path.IsPathRooted(strPath) Then Return strPath
            Return Path.Combine(mstrPATH, strPath)
        End Function

        ''' <summary>Opens the connection named in the settings.</summary>
        Public Function pfcDBOpen() As Boolean
            Try
                If mcnnMate.State <> ConnectionState.Open Then
                    mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                    mcnnMate.Open()
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The server's date and time as yyyymmdd and hhmmss.</summary>
        Public Sub pfcGetSysdate()
            Dim strNow As String = CStr(mcnnMate.CreateCommand("SELECT DATE_FORMAT(NOW(), '%Y%m%d%H%i%s')").ExecuteScalar())
            mintSYSDATE = CInt(strNow.Substring(0, 8))
            mintSYSDATE_Time = CInt(strNow.Substring(8))
        End Sub

        ''' <summary>Messages intNo1 and intNo2 (0: none) into mstrMsg_1 and mstrMsg_2; False when one is missing.</summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Dim intFound As Integer = 0
            Using rdr = mcnnMate.CreateCommand("SELECT CD, MSG FROM MSGMF WHERE CD IN (@p0, @p1)", intNo1, intNo2).ExecuteReader()
                While rdr.Read()
                    If rdr.GetInt32(0) = intNo1 Then mstrMsg_1 = rdr.GetString(1) : intFound += 1
                    If rdr.GetInt32(0) = intNo2 Then mstrMsg_2 = rdr.GetString(1) : intFound += 1
                End While
            End Using
            Return intFound = If(intNo2 = 0, 1, 2)
        End Function

        ''' <summary>The save dialog for an output file; sets mstrCSV_Write_File_Name and mintCSV_Write_Status.</summary>
        Public Sub pfcCSV_Write_Main()
            Try
                Using dlg As New SaveFileDialog()
                    dlg.Title = mstrCSV_Write_Title
                    dlg.InitialDirectory = mstrCSV_Write_Path
                    dlg.FileName = mstrCSV_Write_Name
                    dlg.Filter = mstrCSV_Write_Filter
                    If Not String.IsNullOrEmpty(mstrCSV_Write_Path) Then Directory.CreateDirectory(mstrCSV_Write_Path)
                    If dlg.ShowDialog() <> DialogResult.OK Then
                        mintCSV_Write_Status = 1
                    ElseIf Not dlg.FileName.ToUpper().EndsWith(mstrCSV_Write_Filter_Chk.ToUpper()) Then
                        mintCSV_Write_Status = 2
                    Else
                        mstrCSV_Write_File_Name = dlg.FileName
                        mstrCSV_Write_Path = Path.GetDirectoryName(dlg.FileName)
                        mintCSV_Write_Status = 0
                    End If
                End Using
            Catch ex As Exception
                mintCSV_Write_Status = 9
            End Try
        End Sub

        ''' <summary>One line of mstrCSV_Write_File_Name in Shift_JIS: False starts the file anew, True appends.</summary>
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strText As String) As Boolean
            Try
                Using writer As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, Shift_JIS)
                    writer.Write(strText.TrimEnd(ControlChars.Cr, ControlChars.Lf) & vbCrLf)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>A dated line in the day's log file under mstrLOG_Path.</summary>
        Public Sub psbログ出力(ByVal strText As String)
            Directory.CreateDirectory(mstrLOG_Path)
            File.AppendAllText(Path.Combine(mstrLOG_Path, Format(Now, "yyyyMMdd") & ".log"), Format(Now, "yyyy/MM/dd HH:mm:ss") & "," & strText & vbCrLf, Shift_JIS)
        End Sub
    End Class

End Namespace
