''' <summary>
''' Holds the Japanese and English captions, the shared font settings and the binary-file loaders
''' used by the Main_Menu and SelectForm screens. Japanese_Set and English_Set rewrite SelectForm's
''' menus, labels, combo lists and result-sheet headers for one language. Each first stores FontN,
''' FontS and FontB, then builds its label fonts from those shared values. Both read the current
''' equalizer and connection combo text before rebuilding the lists, so the choice carries over as
''' the matching item in the new language. Refrigerant_Import and Product_Import fill SelectForm's
''' spreadsheets, and the refrigerant combo, from fixed-layout binary files in the executable's
''' folder; each opens and closes file number 1 within the call, so that number must be free when
''' either runs. MainMenuCapSet picks the Main_Menu captions from the language combo.
''' </summary>
Module InitialDataValue
    Public Const MinRang = 0.8              'Setting value of min effective range
    Public Const MaxRang = 1.8             'Setting value of max effective range
    ''' <summary>
    ''' Font family name shared by the label assignments of whichever language routine ran last;
    ''' Japanese_Set and English_Set each overwrite it before building any Font from it.
    ''' </summary>
    Public FontN As String                        'フォントタイプの保存変数
    ''' <summary>
    ''' Point size for the caption fonts; both language routines set 11, and some labels derive
    ''' smaller sizes from it, e.g. 11 - 2 = 9 for the Japanese pressure-drop detail label and 11 -
    ''' 1 = 10 for the result sheet. The Font constructor takes a Single size, so this Long is
    ''' converted when passed.
    ''' </summary>
    Public FontS As Long                          'フォントサイズの保存変数
    ''' <summary>
    ''' Both language routines set this to True, while the Font constructors below pass
    ''' FontStyle.Bold or FontStyle.Regular explicitly.
    ''' </summary>
    Public FontB As Boolean                       'フォントスタイルの保存変数

    ''' <summary>
    ''' Passed as the GDI character-set byte of the Japanese label fonts; 128 fits in a Byte, so the
    ''' CType conversion loses nothing.
    ''' </summary>
    Public Const FontC_JP As Int32 = 128                                                'フォントキャラクタセット(日本語）
    ''' <summary>
    ''' Character-set byte for the English label fonts; 0 is the GDI default ANSI set.
    ''' </summary>
    Public Const FontC_def As Int32 = 0


    ''' <summary>
    ''' In Windows Forms text that treats &amp; as a mnemonic prefix, the doubled &amp;&amp; is
    ''' displayed as a single ampersand.
    ''' </summary>
    Public Const logCap As String = "Creative Technology && Trust"
    '-------------------------------------------
    'Windowsのユーザー既定ロケールIDを取得する。

    Public Declare Function GetUserDefaultLCID Lib "kernel32" () As Long
    '-------------------------------------------

    'Main Menuのキャプション（日本語）
    Private Const mainMenu_JP As String = "温度式膨張弁 選択ソフト"
    ''' <summary>
    ''' Main_Menu button captions; MainMenuCapSet chooses between these and the _En set below.
    ''' </summary>
    Private Const mainBTN01_JP As String = "標準タイプ"
    Private Const mainBTN02_JP As String = "オリフィス交換 タイプ"
    Private Const mainEndBTN_JP As String = "終　了"

    '単位
    Private Const Unit_Cap As String = "℃"
    'メニュー
    'ファイル
    Private Const mnuFILE_Cap_JP As String = "ﾌｧｲﾙ(&F)　"
    ''' <summary>
    ''' The (&amp;O)-style suffix marks the access-key letter that the menu shows underlined and
    ''' that Alt plus the letter activates.
    ''' </summary>
    Private Const mOpen_Cap_JP As String = "開く(&O)"
    Private Const mSave_Cap_JP As String = "保存(&S)"
    Private Const mPrint_Cap_JP As String = "印刷(&P)"
    Private Const mEND_Cap_JP As String = "閉じる(&C)"
    '編集
    Private Const mnuEDIT_Cap_JP As String = "編集(&E)　"
    Private Const mCopy_Cap_JP As String = "ｺﾋﾟｰ(&C)　"
    Private Const mClear_Cap_JP As String = "初期化(&A)　"
    'ヘルプ
    Private Const mnuHelp_Cap_JP As String = "ﾍﾙﾌﾟ(&H)　"
    Private Const mUse_CAp_JP As String = "使い方"
    Private Const mVersion_Cap_JP As String = "ﾊﾞｰｼﾞｮﾝ情報(&A)"

    'Main Menuのキャプション（英語）
    Private Const mainMenu_En As String = "Thermostatic expansion valves Selection Software"
    ''' <summary>
    ''' English counterparts, used by MainMenuCapSet whenever the language combo text is anything
    ''' other than Japanese.
    ''' </summary>
    Private Const mainBTN01_En As String = "Standard Type"
    Private Const mainBTN02_En As String = "Orifice exchange Type"
    Private Const mainEndBTN_En As String = "End"

    'メニュー
    'ファイル
    Private Const mnuFILE_CAP_En As String = "File(&F)"
    Private Const mOpen_Cap_En As String = "Open(&O)"
    Private Const mSave_Cap_En As String = "Save(&S)"
    Private Const mPrint_CAP_En As String = "Print(&P)"
    Private Const mEND_CAP_En As String = "Close(&C)"
    '編集
    Private Const mnuEDIT_CAP_En As String = "Edit(&E)"
    Private Const mCopy_CAP_En As String = "Copy(&C)"
    Private Const mClear_CAP_En As String = "Initialization(&A)"

    'ヘルプ
    Private Const mnuHelp_Cap_En As String = "Help(&H)"
    Private Const mUse_Cap_En As String = "User 's guide"
    Private Const mVersion_Cap_En As String = "Version(&A)"

    '冷媒
    Public Const LBL_Re_Cap_JP As String = "冷　媒"
    '凝縮温度
    Public Const LBL_Tc_Cap_JP As String = "凝縮温度(Tc)"
    '蒸発温度
    Public Const LBL_Te_Cap_JP As String = "蒸発温度(Te)"
    'サブクール
    Public Const LBL_Sc_Cap_JP As String = "サブクール(SC)"
    '液温
    Public Const LBL_Ld_Cap_JP As String = "液　温"
    '装置の冷却能力
    Public Const LBL_Ca_Cap_JP As String = "装置の冷却能力"
    '標準圧力降下
    Public Const LBL_Pd_Cap_JP As String = "圧力降下(0.00～0.25)"
    '(液ライン、ドライヤー、電磁弁、サイトグラス等)
    Public Const LBL_Pm_Cap_JP As String = "（液ﾗｲﾝ、ﾌｨﾙﾀｰﾄﾞﾗｲﾔ、電磁弁、ｻｲﾄｸﾞﾗｽ、ﾃﾞｨｽﾄﾘﾋﾞｭｰﾀ、蒸発器等）"
    '弁前後の圧力差
    Public Const LBL_Df_Cap_JP As String = "弁前後の圧力差"
    '接続方式
    Public Const LBL_Ct_Cap_JP As String = "接続方式"
    '均圧方式
    Public Const LBL_Et_Cap_Jp As String = "均圧方式"

    '選択ボタン
    Public Const selectBTN_Cap_JP As String = "選択"

    '選択結果
    Public Const LBL_FpSpread1_Cap_JP As String = "選択結果"

    '凝縮温度単位（℃）
    Public Const LBL_Tc_Ut_Cap_JP As String = "℃"


    'インフォメーション
    Public Const LBL_Info_JP As String = "同一性能でFREタイプもございます。(特注)"


    'LABEL(英語)
    '冷媒
    Public Const LBL_Re_Cap_En As String = "Refrigerant"
    '凝縮温度
    Public Const LBL_Tc_Cap_En As String = "Condensing temperature(Tc)"
    '蒸発温度
    Public Const LBL_Te_Cap_En As String = "Evaporating temperature(Te)"
    'サブクール
    Public Const LBL_Sc_Cap_En As String = "Subcooling(Sc)"
    '液温
    Public Const LBL_Ld_Cap_En As String = "Liquid temperature"
    '装置の冷却能力
    Public Const LBL_Ca_Cap_En As String = "System cooling capacity"
    '標準圧力降下
    Public Const LBL_Pd_Cap_En As String = "Pressure Drop ( 0.00 - 0.25 )"
    '(液ライン、ドライヤー、電磁弁、サイトグラス等)
    Public Const LBL_Pm_Cap_En As String = "(Liquid Line, filter drier, solenoid valve, sight glass, Distributor and Evaporator etc..)"
    '弁前後の圧力差
    Public Const LBL_Df_Cap_En As String = "Differential pressure across valve"
    '接続方式
    Public Const LBL_Ct_Cap_En As String = "Connection type"
    '均圧方式
    Public Const LBL_Et_Cap_En As String = "Equalizer type"
    '凝縮温度単位
    Public Const LBL_Tc_Ut_Cap_En As String = "?"
    'インフォメーション
    Public Const LBL_Info_En As String = "It is the same performance and there is FRE type.( only available by order )"

    '選択ボタン
    Public Const selectBTN_Cap_En As String = "Select"

    '選択結果
    Public Const LBL_FpSpread1_CAP_En As String = "Selection result"

    '選択結果スプレッドのヘッダ（日本語）
    Private Const Col_H01_JP As String = "候補１"
    ''' <summary>
    ''' Headers for the three candidate columns of FpSpread2; the language routines assign them to
    ''' columns 0 to 2.
    ''' </summary>
    Private Const Col_H02_JP As String = "候補２"
    Private Const Col_H03_JP As String = "候補３"
    ''' <summary>
    ''' Row headers for rows 0 to 9 of FpSpread2, assigned in the order row_H01 to row_H010.
    ''' </summary>
    Private Const row_H01_JP As String = "形式"
    Private Const row_H02_JP As String = "能力(kW)"
    Private Const row_H03_JP As String = "能力比率(%)"
    Private Const row_H04_JP As String = "冷媒"
    Private Const row_H05_JP As String = "均圧方式"
    Private Const row_H06_JP As String = "接続方式"
    Private Const row_H07_JP As String = "サイズ１(入口・出口)"
    Private Const row_H08_JP As String = "サイズ２"
    Private Const row_H09_JP As String = "サイズ３"
    Private Const row_H010_JP As String = "サイズ４"

    '選択結果スプレッドのヘッダ（英語）
    Private Const Col_H01_En As String = "First"
    Private Const Col_H02_En As String = "Second"
    Private Const Col_H03_En As String = "Third"
    Private Const row_H01_En As String = "Model"
    Private Const row_H02_En As String = "Capacity(kW)"
    Private Const row_H03_En As String = "Ability ratio(%)"
    Private Const row_H04_En As String = "Refrigerant"
    Private Const row_H05_En As String = "Equalizer type"
    Private Const row_H06_En As String = "Connection type"
    ''' <summary>
    ''' Rows 6 to 9 in English all receive this same text, whereas the Japanese labels for those
    ''' rows carry the numbers 1 to 4.
    ''' </summary>
    Private Const row_H07_En As String = " size(Inlet,Outlet)"
    Private Const row_H08_En As String = " size(Inlet,Outlet)"
    Private Const row_H09_En As String = " size(Inlet,Outlet)"
    Private Const row_H010_En As String = " size(Inlet,Outlet)"

    '--------------------------------------------------------------------
    '初期化
    Public intFlg As Integer = 0

    '日本語設定
    Function Japanese_Set()

        Dim intCnt As Integer = 0

        'メニューキャプション
        'ファイル
        SelectForm.mnuFile.Text = mnuFILE_Cap_JP
        ' Menu captions are replaced in place; English_Set assigns the same menu items, so the two
        ' routines can be called in either order.
        SelectForm.mOpen.Text = mOpen_Cap_JP
        SelectForm.mSave.Text = mSave_Cap_JP
        SelectForm.mPrint.Text = mPrint_Cap_JP
        SelectForm.mEnd.Text = mEND_Cap_JP
        '編集
        SelectForm.mnuEdit.Text = mnuEDIT_Cap_JP
        SelectForm.mCopy.Text = mCopy_Cap_JP
        SelectForm.mClear.Text = mClear_Cap_JP
        'ヘルプ
        SelectForm.mnuHelp.Text = mnuHelp_Cap_JP
        SelectForm.mUse.Text = mUse_CAp_JP
        SelectForm.mVersion.Text = mVersion_Cap_JP

        'フォントタイプ
        FontN = "ＭＳ Ｐ明朝"
        'フォントサイズ
        FontS = 11
        'フォントスタイル BOLD
        FontB = True

        'ラベル・テキストボックスのクライアント領域側を更新（日本語設定）
        With SelectForm
            '凝縮温度単位（℃）
            .LBL_Tc_Ut.Text = Unit_Cap
            ' Unit labels use a fixed 12-point font rather than FontS, so they do not follow
            ' changes to the shared size.
            .LBL_Tc_Ut.Font = New Font("ＭＳ ゴシック", 12)

            '蒸発温度単位（℃）
            .LBL_Te_Ut.Text = Unit_Cap
            .LBL_Te_Ut.Font = New Font("ＭＳ ゴシック", 12)

            '液温単位（℃）
            .LBL_Ld_Ut.Text = Unit_Cap
            .LBL_Ld_Ut.Font = New Font("ＭＳ ゴシック", 12)

            'サブクール単位（℃）
            .LBL_Sc_Ut.Text = Unit_Cap
            .LBL_Sc_Ut.Font = New Font("ＭＳ ゴシック", 12)

            '冷媒
            .LBL_Re.Text = LBL_Re_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Re.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))

            '凝縮温度
            .LBL_Tc.Text = LBL_Tc_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Tc.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))

            '蒸発温度
            .LBL_Te.Text = LBL_Te_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Te.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            'サブクール
            .LBL_Sc.Text = LBL_Sc_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Sc.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '液温
            .LBL_Ld.Text = LBL_Ld_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Ld.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '冷却能力
            .LBL_Ca.Text = LBL_Ca_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Ca.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '標準圧力降下
            .LBL_Pd.Text = LBL_Pd_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Pd.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '標準圧力降下　詳細（液ライン、ドライヤー、電磁弁、サイトグラス等）
            .LBL_Pm.Text = LBL_Pm_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Pm.Font = New System.Drawing.Font(FontN, FontS - 2, FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '弁前後の圧力差
            .LBL_Df.Text = LBL_Df_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Df.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))


            '接続方式
            .LBL_Ct.Text = LBL_Ct_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_Ct.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))

            '均圧方式
            .LBL_Et.Text = LBL_Et_Cap_Jp
            'フォントの記憶域(日本語)
            .LBL_Et.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))

            '選択結果
            .LBL_FpSpread1.Text = Main_Menu.ProductType.Text & " " & LBL_FpSpread1_Cap_JP
            'フォントの記憶域(日本語)
            .LBL_FpSpread1.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_JP, Byte))

            ' Information
            'フォントの記憶域(日本語)
            .LBL_INFO.Font = New System.Drawing.Font(FontN, FontS - 2)

            '均圧方式がInternalならば内部均圧に、External（外部均圧）ならば外部均圧
            Dim cmb_Et_MES As String = .cmb_Et.Text
            ' The current text was captured just above, before Clear, because clearing the items
            ' can reset the combo text and the old value is needed to pick the matching Japanese
            ' item.
            .cmb_Et.Items.Clear()
            .cmb_Et.Items.Add("内部均圧")            '内部均圧
            .cmb_Et.Items.Add("外部均圧")            '外部均圧

            ' An empty text or the English "Internal" maps to the Japanese internal item; any
            ' other value, such as "External", maps to the external item.
            If cmb_Et_MES = "" Or cmb_Et_MES = "Internal" Then
                .cmb_Et.Text = "内部均圧"            '内部均圧
            Else
                .cmb_Et.Text = "外部均圧"            '外部均圧
            End If

            '接続方式がFlareならばフレアに、Welding（溶接）ならば溶接
            Dim cmb_Ct_MES As String = .cmb_Ct.Text
            .cmb_Ct.Items.Clear()
            .cmb_Ct.Items.Add("フレア")            'フレア
            .cmb_Ct.Items.Add("溶接")            '溶接

            ' Same mapping for the connection type: empty or "Flare" gives the flare item, and any
            ' other text, e.g. "Welding", gives the welding item.
            If cmb_Ct_MES = "" Or cmb_Ct_MES = "Flare" Then
                .cmb_Ct.Text = "フレア"            'フレア
            Else
                .cmb_Ct.Text = "溶接"            '溶接
            End If

            '選択ボタン
            .SelectBTN.Text = selectBTN_Cap_JP
            ' This font is built without the character-set argument, unlike the labels above.
            .SelectBTN.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold)
        End With

        ' The result sheet is expected to have at least three columns and ten rows, because the
        ' label and alignment indexes below go up to column 2 and row 9.
        With SelectForm.FpSpread2
            'タイトル情報(日本語)
            .Font = New System.Drawing.Font(FontN, FontS - 1)

            .ActiveSheet.Columns(0).Label = Col_H01_JP
            .ActiveSheet.Columns(1).Label = Col_H02_JP
            .ActiveSheet.Columns(2).Label = Col_H03_JP
            .ActiveSheet.Rows(0).Label = row_H01_JP
            .ActiveSheet.Rows(1).Label = row_H02_JP
            .ActiveSheet.Rows(2).Label = row_H03_JP
            .ActiveSheet.Rows(3).Label = row_H04_JP
            .ActiveSheet.Rows(4).Label = row_H05_JP
            .ActiveSheet.Rows(5).Label = row_H06_JP
            .ActiveSheet.Rows(6).Label = row_H07_JP
            .ActiveSheet.Rows(7).Label = row_H08_JP
            .ActiveSheet.Rows(8).Label = row_H09_JP
            .ActiveSheet.Rows(9).Label = row_H010_JP


            ' ヘッダーの文字位置を指定
            For intCnt = 0 To 2
                ' The column header has one row (row 0); the loop centres the headers of the three
                ' candidate columns, 0 to 2.
                .ActiveSheet.ColumnHeader.Cells(0, intCnt).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            Next
            '行のヘッダ位置を指定
            For intCnt = 0 To 9
                ' The row header is one column wide (column 0); the loop left-aligns all ten
                ' attribute rows, 0 to 9.
                .ActiveSheet.RowHeader.Cells(intCnt, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
            Next


            'スプレッドクリア
            .ActiveSheet.ClearRange(0, 0, .ActiveSheet.RowCount, .ActiveSheet.ColumnCount, False)

            'データ画面更新
            .Refresh()
        End With

        '戻り値
        Japanese_Set = 0

    End Function

    '英語設定
    Function English_Set()

        Dim intCnt As Integer = 0


        'メニュー
        'ファイル
        SelectForm.mnuFile.Text = mnuFILE_CAP_En
        ' Same menu items as in Japanese_Set, now given the English captions with their access-key
        ' letters.
        SelectForm.mOpen.Text = mOpen_Cap_En
        SelectForm.mSave.Text = mSave_Cap_En
        SelectForm.mPrint.Text = mPrint_CAP_En
        SelectForm.mEnd.Text = mEND_CAP_En
        '編集
        SelectForm.mnuEdit.Text = mnuEDIT_CAP_En
        SelectForm.mCopy.Text = mCopy_CAP_En
        SelectForm.mClear.Text = mClear_CAP_En
        'ヘルプ
        SelectForm.mnuHelp.Text = mnuHelp_Cap_En
        SelectForm.mUse.Text = mUse_Cap_En
        SelectForm.mVersion.Text = mVersion_Cap_En

        'フォントタイプ
        FontN = "Georgia"
        'フォントサイズ
        FontS = 11
        'フォントスタイル BOLD
        FontB = True

        'ラベル・テキストボックスのクライアント領域側を更新（英語設定）
        With SelectForm
            '凝縮温度単位（℃）
            .LBL_Tc_Ut.Text = Chr(176) & "C"
            'フォントの記憶域(英語)
            .LBL_Tc_Ut.Font = New Font("Centaur", FontS)

            '蒸発温度単位（℃）
            .LBL_Te_Ut.Text = Chr(176) & "C"
            'フォントの記憶域(英語)
            .LBL_Te_Ut.Font = New Font("Centaur", FontS)

            '液温単位（℃）
            .LBL_Ld_Ut.Text = Chr(176) & "C"
            'フォントの記憶域(英語)
            .LBL_Ld_Ut.Font = New Font("Centaur", FontS)

            'サブクール単位（℃）
            .LBL_Sc_Ut.Text = Chr(176) & "C"
            'フォントの記憶域(英語)
            .LBL_Sc_Ut.Font = New Font("Centaur", FontS)


            '冷媒
            .LBL_Re.Text = LBL_Re_Cap_En
            'フォントの記憶域(英語)
            .LBL_Re.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '凝縮温度
            .LBL_Tc.Text = LBL_Tc_Cap_En
            'フォントの記憶域(英語)
            .LBL_Tc.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '蒸発温度
            .LBL_Te.Text = LBL_Te_Cap_En
            'フォントの記憶域(英語)
            .LBL_Te.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            'サブクール
            .LBL_Sc.Text = LBL_Sc_Cap_En
            'フォントの記憶域(英語)
            .LBL_Sc.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '液温
            .LBL_Ld.Text = LBL_Ld_Cap_En
            'フォントの記憶域(英語)
            .LBL_Ld.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '冷却能力
            .LBL_Ca.Text = LBL_Ca_Cap_En
            'フォントの記憶域(英語)
            .LBL_Ca.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '標準圧力降下
            .LBL_Pd.Text = LBL_Pd_Cap_En
            'フォントの記憶域(英語)
            .LBL_Pd.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '標準圧力降下(液ライン、ドライヤー、電磁弁、サイトグラス等)
            .LBL_Pm.Text = LBL_Pm_Cap_En
            'フォントの記憶域(英語)
            .LBL_Pm.Font = New System.Drawing.Font(FontN, FontS - 3, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '弁前後の圧力差
            .LBL_Df.Text = LBL_Df_Cap_En
            'フォントの記憶域(英語)
            .LBL_Df.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '接続方式
            .LBL_Ct.Text = LBL_Ct_Cap_En
            'フォントの記憶域(英語)
            .LBL_Ct.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '均圧方式
            .LBL_Et.Text = LBL_Et_Cap_En
            'フォントの記憶域(英語)
            .LBL_Et.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '選択結果
            .LBL_FpSpread1.Text = Main_Menu.ProductType.Text & " " & LBL_FpSpread1_CAP_En
            'フォントの記憶域(英語)
            .LBL_FpSpread1.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))


            ' Information
            .LBL_INFO.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

            '均圧方式がInternalならば内部均圧に、External（外部均圧）ならば外部均圧
            Dim cmb_Et_MES As String = .cmb_Et.Text
            ' As in Japanese_Set, the old text is captured before the list is rebuilt so the
            ' selection survives the language switch; e.g. 外部均圧 becomes External.
            .cmb_Et.Items.Clear()
            .cmb_Et.Items.Add("Internal")           '内部均圧
            .cmb_Et.Items.Add("External")           '外部均圧

            ' Empty text or the Japanese internal item gives "Internal"; any other text, including
            ' the Japanese external item, gives "External".
            If cmb_Et_MES = "" Or cmb_Et_MES = "内部均圧" Then '"" =blank
                .cmb_Et.Text = "Internal"           '内部均圧
            Else
                .cmb_Et.Text = "External"           '外部均圧
            End If

            '接続方式がフレアならばFlareに、溶接ならばWelding
            Dim cmb_Ct_MES As String = .cmb_Ct.Text
            .cmb_Ct.Items.Clear()
            .cmb_Ct.Items.Add("Flare")           'フレア
            .cmb_Ct.Items.Add("Welding")          '溶接

            ' Empty text or the Japanese flare item gives "Flare"; any other text, e.g. the
            ' Japanese welding item, gives "Welding".
            If cmb_Ct_MES = "" Or cmb_Ct_MES = "フレア" Then
                .cmb_Ct.Text = "Flare"         'フレア
            Else
                .cmb_Ct.Text = "Welding"        '溶接
            End If

            '均圧方式
            '英語文字記憶域
            .cmb_Et.Font = New System.Drawing.Font(FontN, FontS, _
                FontStyle.Bold, _
                 System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))


            '選択ボタン
            .SelectBTN.Text = selectBTN_Cap_En
            'フォントの記憶域(英語)
            .SelectBTN.Font = New System.Drawing.Font(FontN, FontS, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(FontC_def, Byte))

        End With

        ' Same header layout as in Japanese_Set: labels for columns 0 to 2 and rows 0 to 9, then
        ' alignment and a full clear of the sheet. Unlike Japanese_Set, no Refresh call follows.
        With SelectForm.FpSpread2
            'タイトル情報(英語)
            .Font = New System.Drawing.Font(FontN, FontS - 1)

            .ActiveSheet.Columns(0).Label = Col_H01_En
            .ActiveSheet.Columns(1).Label = Col_H02_En
            .ActiveSheet.Columns(2).Label = Col_H03_En
            .ActiveSheet.Rows(0).Label = row_H01_En
            .ActiveSheet.Rows(1).Label = row_H02_En
            .ActiveSheet.Rows(2).Label = row_H03_En
            .ActiveSheet.Rows(3).Label = row_H04_En
            .ActiveSheet.Rows(4).Label = row_H05_En
            .ActiveSheet.Rows(5).Label = row_H06_En
            .ActiveSheet.Rows(6).Label = row_H07_En
            .ActiveSheet.Rows(7).Label = row_H08_En
            .ActiveSheet.Rows(8).Label = row_H09_En
            .ActiveSheet.Rows(9).Label = row_H010_En

            ' ヘッダーの文字位置を指定
            For intCnt = 0 To 2
                .ActiveSheet.ColumnHeader.Cells(0, intCnt).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            Next
            '行のヘッダ位置を指定
            For intCnt = 0 To 9
                .ActiveSheet.RowHeader.Cells(intCnt, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left

            Next

            'スプレッドクリア
            .ActiveSheet.ClearRange(0, 0, .ActiveSheet.RowCount, .ActiveSheet.ColumnCount, False)
        End With
        '戻り値
        English_Set = 0

    End Function

    ''' <summary>
    ''' Layout of one record in the refrigerant file, read field by field in declaration order by
    ''' FileGet: an integer ID, a 20-character name in D00, then nine Double values D01 to D09 that
    ''' go to columns 1 to 9 of FpSpread1.
    ''' </summary>
    Structure M01Record
        ''' <summary>
        ''' Refrigerant_Import skips records whose ID is 0.
        ''' </summary>
        Public ID As Integer
        ''' <summary>
        ''' VBFixedString(20) makes FileGet read a fixed-length name, so every record has the same
        ''' length; the padding is removed with Trim wherever the name is used.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=20)> Public D00 As String
        Public D01 As Double
        Public D02 As Double
        Public D03 As Double
        Public D04 As Double
        Public D05 As Double
        Public D06 As Double
        Public D07 As Double
        Public D08 As Double
        Public D09 As Double

    End Structure
    '冷媒情報取込（M01)
    Dim RefrigerantRec As M01Record


    '冷媒取り込み処理 
    Function Refrigerant_Import()

        ' Counts only the records that are kept, so it is always the next FpSpread1 row to fill.
        Dim intCnt As Integer = 0
        ' Name of the previous kept record, so that each run of equal names is added to the combo
        ' only once.
        Dim pref_str As String = ""

        ' Opens the file from the executable's folder in binary mode; if the file is missing,
        ' FileOpen raises an exception before any control is changed.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Refrigerant.bin", OpenMode.Binary, , , 172)


        With SelectForm
            ' Reads records until end of file; each FileGet advances by one whole record.
            Do Until EOF(1)
                FileGet(1, RefrigerantRec)
                If RefrigerantRec.ID <> 0 Then
                    ' Only consecutive duplicates are collapsed: names A, A, B, A in file order
                    ' add A, B, A to the combo, so the file is expected to keep each refrigerant's
                    ' records together.
                    If Trim(RefrigerantRec.D00) <> pref_str Then
                        ' The trimmed name keeps the fixed-width padding out of both the combo
                        ' item and the comparison with pref_str.
                        SelectForm.Cmb_Re.Items.Add(Trim(RefrigerantRec.D00))
                        pref_str = Trim(RefrigerantRec.D00)

                    End If
                    ' The row is added before its cells are written. Writing starts at row 0 and
                    ' intCnt grows with RowCount, so the sheet must start with no rows for row
                    ' intCnt to be the row just added.
                    .FpSpread1.ActiveSheet.RowCount += 1

                    ' Column 0 holds the trimmed name, and columns 1 to 9 hold D01 to D09
                    ' unchanged.
                    .FpSpread1.ActiveSheet.Cells(intCnt, 0).Value = Trim(RefrigerantRec.D00)
                    .FpSpread1.ActiveSheet.Cells(intCnt, 1).Value = RefrigerantRec.D01
                    .FpSpread1.ActiveSheet.Cells(intCnt, 2).Value = RefrigerantRec.D02
                    .FpSpread1.ActiveSheet.Cells(intCnt, 3).Value = RefrigerantRec.D03
                    .FpSpread1.ActiveSheet.Cells(intCnt, 4).Value = RefrigerantRec.D04
                    .FpSpread1.ActiveSheet.Cells(intCnt, 5).Value = RefrigerantRec.D05
                    .FpSpread1.ActiveSheet.Cells(intCnt, 6).Value = RefrigerantRec.D06
                    .FpSpread1.ActiveSheet.Cells(intCnt, 7).Value = RefrigerantRec.D07
                    .FpSpread1.ActiveSheet.Cells(intCnt, 8).Value = RefrigerantRec.D08
                    .FpSpread1.ActiveSheet.Cells(intCnt, 9).Value = RefrigerantRec.D09

                    intCnt += 1
                End If
            Loop
            ' A product type whose text starts with S or 標 selects the first loaded refrigerant;
            ' any other type falls back to R404A. Substring(0, 1) raises an exception on empty
            ' text, and Items(0) raises one if no record was kept.
            If Main_Menu.ProductType.Text.Substring(0, 1) = "S" Or Main_Menu.ProductType.Text.Substring(0, 1) = "標" Then
                SelectForm.Cmb_Re.Text = SelectForm.Cmb_Re.Items(0)

            Else
                ' The text is set even if no loaded refrigerant has this name.
                SelectForm.Cmb_Re.Text = "R404A"
            End If

        End With

        ' Releases file number 1 so that Product_Import can open its own file under the same
        ' number.
        FileClose(1)

        ' The function has no declared return type, so 0 comes back as an Object; failures surface
        ' as exceptions, not as another return value.
        Refrigerant_Import = 0              '戻り値

    End Function

    ' 製品情報

    Private Structure M04Record
        ''' <summary>
        ''' Product record: an integer ID, then fixed 10-character text fields and Double fields in
        ''' this exact order. FileGet reads them in declaration order, so reordering or resizing any
        ''' field changes how the file is parsed.
        ''' </summary>
        Public ID As Integer
        ''' <summary>
        ''' Each VBFixedString(10) field takes a fixed 10 characters; Trim strips the padding when
        ''' the value is copied to the sheet.
        ''' </summary>
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D01 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D02 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D03 As String
        ''' <summary>
        ''' D04 and D05 are numbers placed between the text fields; they go to sheet columns 3 and
        ''' 4.
        ''' </summary>
        Public D04 As Double
        Public D05 As Double
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D06 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D07 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D08 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D09 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D10 As String
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=10)> Public D11 As String
        ''' <summary>
        ''' D12 to D31 are twenty Doubles, mapped to sheet columns 11 to 30.
        ''' </summary>
        Public D12 As Double
        Public D13 As Double
        Public D14 As Double
        Public D15 As Double
        Public D16 As Double
        Public D17 As Double
        Public D18 As Double
        Public D19 As Double
        Public D20 As Double
        Public D21 As Double
        Public D22 As Double
        Public D23 As Double
        Public D24 As Double
        Public D25 As Double
        Public D26 As Double
        Public D27 As Double
        Public D28 As Double
        Public D29 As Double
        Public D30 As Double
        Public D31 As Double
    End Structure

    '製品情報
    Dim ProductRec As M04Record

    ''' <summary>
    ''' Loads every product record into FpSpread3, one row per record in file order.
    ''' </summary>
    Function Product_Import()

        ' Row index and record count; unlike in the refrigerant loader, ID is not checked, so
        ' every record, including one with ID 0, becomes a row.
        Dim intCnt As Long

        ' Opened read-only from the executable's folder under file number 1, which
        ' Refrigerant_Import closes before it returns.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Product.bin", OpenMode.Binary, OpenAccess.Read, , 450)

        intCnt = 0
        With SelectForm
            Do Until EOF(1)
                FileGet(1, ProductRec)
                ' The row is added before its cells are written; as in Refrigerant_Import, the
                ' sheet must start empty for row intCnt to be the new row.
                .FpSpread3.ActiveSheet.RowCount += 1

                ' Field DNN goes to column NN - 1, e.g. D01 to column 0 and D31 to column 30; text
                ' fields are trimmed and numbers are copied as read.
                .FpSpread3.ActiveSheet.Cells(intCnt, 0).Value = Trim(ProductRec.D01)
                .FpSpread3.ActiveSheet.Cells(intCnt, 1).Value = Trim(ProductRec.D02)
                .FpSpread3.ActiveSheet.Cells(intCnt, 2).Value = Trim(ProductRec.D03)
                .FpSpread3.ActiveSheet.Cells(intCnt, 3).Value = ProductRec.D04
                .FpSpread3.ActiveSheet.Cells(intCnt, 4).Value = ProductRec.D05
                .FpSpread3.ActiveSheet.Cells(intCnt, 5).Value = Trim(ProductRec.D06)
                .FpSpread3.ActiveSheet.Cells(intCnt, 6).Value = Trim(ProductRec.D07)
                .FpSpread3.ActiveSheet.Cells(intCnt, 7).Value = Trim(ProductRec.D08)
                .FpSpread3.ActiveSheet.Cells(intCnt, 8).Value = Trim(ProductRec.D09)
                .FpSpread3.ActiveSheet.Cells(intCnt, 9).Value = Trim(ProductRec.D10)
                .FpSpread3.ActiveSheet.Cells(intCnt, 10).Value = Trim(ProductRec.D11)
                .FpSpread3.ActiveSheet.Cells(intCnt, 11).Value = ProductRec.D12
                .FpSpread3.ActiveSheet.Cells(intCnt, 12).Value = ProductRec.D13
                .FpSpread3.ActiveSheet.Cells(intCnt, 13).Value = ProductRec.D14
                .FpSpread3.ActiveSheet.Cells(intCnt, 14).Value = ProductRec.D15
                .FpSpread3.ActiveSheet.Cells(intCnt, 15).Value = ProductRec.D16
                .FpSpread3.ActiveSheet.Cells(intCnt, 16).Value = ProductRec.D17
                .FpSpread3.ActiveSheet.Cells(intCnt, 17).Value = ProductRec.D18
                .FpSpread3.ActiveSheet.Cells(intCnt, 18).Value = ProductRec.D19
                .FpSpread3.ActiveSheet.Cells(intCnt, 19).Value = ProductRec.D20
                .FpSpread3.ActiveSheet.Cells(intCnt, 20).Value = ProductRec.D21
                .FpSpread3.ActiveSheet.Cells(intCnt, 21).Value = ProductRec.D22
                .FpSpread3.ActiveSheet.Cells(intCnt, 22).Value = ProductRec.D23
                .FpSpread3.ActiveSheet.Cells(intCnt, 23).Value = ProductRec.D24
                .FpSpread3.ActiveSheet.Cells(intCnt, 24).Value = ProductRec.D25
                .FpSpread3.ActiveSheet.Cells(intCnt, 25).Value = ProductRec.D26
                .FpSpread3.ActiveSheet.Cells(intCnt, 26).Value = ProductRec.D27
                .FpSpread3.ActiveSheet.Cells(intCnt, 27).Value = ProductRec.D28
                .FpSpread3.ActiveSheet.Cells(intCnt, 28).Value = ProductRec.D29
                .FpSpread3.ActiveSheet.Cells(intCnt, 29).Value = ProductRec.D30
                .FpSpread3.ActiveSheet.Cells(intCnt, 30).Value = ProductRec.D31

                intCnt = intCnt + 1
            Loop

            ' Fixes the width at 31 columns, matching columns 0 to 30 written above.
            .FpSpread3.ActiveSheet.ColumnCount = 31
        End With

        ' Frees file number 1 for later file operations.
        FileClose(1)

        Product_Import = 0              '戻り値

    End Function

    'メインメニューキャプションセット
    Function MainMenuCapSet()

        ' Only the exact text "Japanese" selects the Japanese captions; any other value, including
        ' an empty combo, gives English.
        With Main_Menu
            '日本語
            If Main_Menu.cmb_Language.Text = "Japanese" Then
                'タイトル
                .MainMenuTitle.Text = mainMenu_JP
                '標準タイプ選択ボタン
                .MenuBTN01.Text = mainBTN01_JP
                'オリフィス交換タイプ選択ボタン
                .MenuBTN02.Text = mainBTN02_JP
                '終了ボタン
                .EndBTN.Text = mainEndBTN_JP

                '英語
            Else
                'タイトル
                .MainMenuTitle.Text = mainMenu_En
                '標準タイプ選択ボタン
                .MenuBTN01.Text = mainBTN01_En
                'オリフィス交換タイプ選択ボタン
                .MenuBTN02.Text = mainBTN02_En
                '終了ボタン
                .EndBTN.Text = mainEndBTN_En

            End If
        End With
        ' Returns 0 as an Object, like the other routines in this module.
        MainMenuCapSet = 0
    End Function

End Module
