Partial Public Class mFrmSYOHN_H_Out
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' Set this before the form loads, since Load reads mcnnMate.State and gobjCommDB straight
    ''' away.
    ''' </summary>
    Public WriteOnly Property CommDB() As clsCommDB.mclsCommDB
        Set(ByVal Value As clsCommDB.mclsCommDB)
            ' The setter keeps both the common object and its connection, and Load reads this
            ' connection's State to decide whether the form is running standalone or inside a
            ' caller.
            gobjCommDB = Value
            mcnnMate = Value.mcnnMate
        End Set
    End Property
    ''' <summary>
    ''' Load has two start paths, one where the connection is closed and the form opens its own
    ''' database, and one where it reuses the caller's open connection. Both paths then share one
    ''' connection and one set of log settings across every master object. After that the method
    ''' records the start time, loads the XML settings, reads the screen definition, fills in names
    ''' for the items that are switched on, and finally sets the combo boxes and the title.
    ''' </summary>
    Private Sub mFrmSYOHN_H_Out_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The version text is built first because both title texts at the end of Load include it.
        gstrVER = "Ver " & Me.ProductVersion
        ' The window has no control box and a fixed 3D border, so the user cannot resize or close
        ' it from the frame.
        Me.ControlBox = False
        Me.Text = " "
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        '初期処理は、他が開いていない時に行う
        If mcnnMate.State = ConnectionState.Closed Then
            ' The startup folder is copied into the common object before pfc共通開始 runs.
            gstrAPL_PATH = Application.StartupPath
            gobjCommDB.mstrPATH = gstrAPL_PATH
            ' If start-up fails, the form closes and the rest of Load is skipped.
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                gbln強制終了 = True
                ' Unlike the start-up failure above, the form is not closed here; only gbln強制終了 is
                ' set and the rest of Load is skipped.
                Exit Sub
            End If
            ' pfcDBOpen opened the connection held by gobjCommDB, so the form's copy is refreshed
            ' from it.
            mcnnMate = gobjCommDB.mcnnMate
            ' True only when this form opened the connection itself; the check below uses it to
            ' pick company and store from the XML settings instead of the caller's values.
            gblnDBOpen = True
            ' Indexes 1 to 50 are switched on; index 0 is not touched by this loop.
            For intI As Integer = 1 To 50
                mblnIn有効(intI) = True
            Next
            ' A standalone run always uses mode 1, so the export title is shown below.
            mintInMode = 1
            ' Master 11 is the only case that subNewSQL_Set, subEdit_Selection and subOutData_Set
            ' act on.
            mintInMaster = 11
        Else
            ' When hosted, the path comes from the caller's common object rather than from this
            ' program's startup folder.
            gstrAPL_PATH = gobjCommDB.mstrPATH
            ' The connection belongs to the caller, so this form does not count as having opened
            ' it.
            gblnDBOpen = False
        End If
        '必要なクラスへコネクションを設定する
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjDbnri.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mcnnMate = gobjCommDB.mcnnMate

        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate

        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gobjSetmf.mcnnMate = gobjCommDB.mcnnMate

        ' The lookup dialog gets the same connection, because subHome_Key_Down opens it to search
        ' the masters.
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate
        gFrmモニター明細.gcnnMate = gobjCommDB.mcnnMate

        ' Each component's own common object needs the same connection as the component itself.
        gobjTenpo.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        ' The order of these assignments does not matter, but any new master object needs both its
        ' own connection and its inner common object's connection set, or its queries would run
        ' without the shared connection.
        gobjDbnri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate


        gobjBumon.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate

        gobjTanto.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSetmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate

        'ログパスの設定
        gobjTenpo.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjDbnri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBunri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        gobjBumon.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSiire.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjMaker.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjClass.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSyohn.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        gobjTanto.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjRegmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjKmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSname.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSystm.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSetmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        ' For the lookup dialog, the log path goes into its mobjCmn object instead of an
        ' mobjcommDB.
        gFrmMs_Get.mobjCmn.mstrLOG_Path = gobjCommDB.mstrLOG_Path

        ' The Ms_Log setting is handed to the same set of objects as the log path above, including
        ' the lookup dialog just below.
        gobjTenpo.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjDbnri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBunri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log

        gobjBumon.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSiire.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjMaker.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjClass.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSyohn.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log

        gobjTanto.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjRegmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjKmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSname.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSystm.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSetmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log

        gFrmMs_Get.mobjCmn.mstrMs_Log = gobjCommDB.mstrMs_Log

        '開始時間の保存
        gobjCommDB.pfcGetSysdate()
        ' pfcGetSysdate must run first, since it fills mintSYSDATE and mintSYSDATE_Time, which are
        ' read here.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        'Xmlから初期値を取得する
        If gblnDBOpen Then
            gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
            gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        Else
            ' When another form opened the connection, company and store come from the values that
            ' form set on this one.
            gintIni会社 = mintInKaisya
            gintIni店舗 = mintInTenpo
        End If
        ' Unlike company and store, every setting from here on is read from the XML in both start
        ' modes.
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintIni複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        ' When this flag is 1, CSV import starts in the last-used read folder instead of the
        ' default one.
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        ' When this flag is 1, subＣＳＶ書出処理 opens the save dialog in the last-used write folder,
        ' which it updates only after a full export succeeds.
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last

        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIniTotalPage = gobjCommDB.Xml初期設定.XmlTotalPage
        ' The grid starts out marked as not yet set up.
        mblnDataGridSet = False
        'コントロール初期化
        Call subXml_画面定義_Read()


        ' The form is pinned to the top edge of the screen.
        Me.Top = 0
        '項目初期値
        '店舗
        If gudt項目Data(C_店舗).mintFlag = C_ON Then
            ' Each name lookup runs only when its item's flag is C_ON. These flags are checked
            ' after subXml_画面定義_Read has run.
            Call subGetTenpoNM()
        End If

        If gudt項目Data(C_大分類).mintFlag = C_ON Then
            Call subGetDbnriNM()
        End If

        If gudt項目Data(C_分類).mintFlag = C_ON Then
            Call subGetBunriNM()
        End If

        If gudt項目Data(C_部門).mintFlag = C_ON Then
            Call subGetBumonNM()
        End If

        If gudt項目Data(C_仕入).mintFlag = C_ON Then
            Call subGetSiireNM()
        End If

        If gudt項目Data(C_メーカー).mintFlag = C_ON Then
            Call subGetMakerNM()
        End If

        If gudt項目Data(C_クラス).mintFlag = C_ON Then
            Call subGetClassNM()
        End If

        If gudt項目Data(C_担当).mintFlag = C_ON Then
            Call subGetTantoNM()
        End If

        ' C_レジ番号 is item 15 and C_酒級 is item 14.
        If gudt項目Data(C_レジ番号).mintFlag = C_ON Then
            Call subGetRegmfNM()
        End If

        If gudt項目Data(C_酒級).mintFlag = C_ON Then
            Call subGetSnameNM()
        End If

        ' The combo boxes are filled after all the name lookups have finished.
        Call subコンボボックスデータ設定()

        ' Mode 0 gives the search title; any other mode gives the export title.
        If mintInMode = 0 Then
            ' Standalone start-up always sets mode 1, so this search title can only appear when a
            ' caller has set mode 0.
            lblTITLE.Text = "商品発注マスタ検索（　一覧表示　)(" & gstrVER & ")"
        Else
            lblTITLE.Text = "商品発注マスタ出力処理(" & gstrVER & ")"
        End If
    End Sub
End Class
