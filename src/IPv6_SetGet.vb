Option Strict Off
Option Explicit On
''' <summary>
''' Reads and writes the IPv6 fields of gtInfo and sends them to the printer. gtInfo.iIPv6Config is
''' the flag that ties the radio button, the Set button and the text boxes together.
''' </summary>
Module IPv6_SetGet

    '
    'IPv6設定 セットアップ
    '
    ' 【機能】
    '   初期化時設定のセットアップを行います。
    ' 【フォーマット】
    ' 　 Public Sub IPv6Set_Init_Draw(ByVal IPv6Set_BtnLists() as System.Windows.Forms.Button)
    ' 【パラメータ】
    '   IPv6Set_BtnLists() as System.Windows.Forms.Button   :ボタンオブジェクト制御配列
    ' 【戻り値】
    '   なし
    ' 【機能説明】
    '   初期化時設定のセットアップを行います。
    ' 【備考】
    '   なし
    Public Sub IPv6Set_Init_Draw(ByVal IPv6Set_BtnLists() As System.Windows.Forms.Button)

        ' Radio button 0 sets iIPv6Config to 0, any other choice sets it to 1. IPv6Set_Draw reads
        ' that flag to lock or unlock the text boxes, so this must run before it.
        If (MainForm.MainForm_RadioButtonListTab7_6(0).Checked = True) Then
            'ボタン制御配列
            '「設定する」ボタン
            IPv6Set_BtnLists(0).Enabled = False
            gtInfo.iIPv6Config = 0
        Else
            'ボタン制御配列
            '「設定する」ボタン
            IPv6Set_BtnLists(0).Enabled = True
            'Administrator権限なしはボタンを有効にしない
            If (gbAdmin = False And giUserTab(USER_SELECT) = 0) Then
                ' A nonzero giUserTab(7) keeps the button enabled even without administrator
                ' rights.
                IPv6Set_BtnLists(0).Enabled = False
            End If

            gtInfo.iIPv6Config = 1

        End If

    End Sub


    '
    'IPv6取得
    '
    ' 【機能】
    '   起動時設定取得を行います。
    ' 【フォーマット】
    ' 　 Public Sub IPv6Get_Init_Draw()
    ' 【パラメータ】
    '   なし
    ' 【戻り値】
    '   なし
    ' 【機能説明】
    '   初期化関数情報を設定するのための処理を行います。
    ' 【備考】
    '
    Public Sub IPv6Get_Init_Draw()

    End Sub

    '
    'IPv6設定　表示
    '
    ' 【機能】
    '   IPv6設定の表示を行います。
    ' 【フォーマット】
    '   IPv6Set_Draw(IPv6Set_TxtLists() as System.Windows.Forms.TextBox)
    ' 【パラメータ】
    '   IPv6Set_TxtLists() as System.Windows.Forms.TextBox      :テキストボックスオブジェクトの配列
    ' 【戻り値】
    '   なし
    ' 【機能説明】
    '    メモリよりIPv6設定の情報を読み、設定のTextBoxに表示します
    ' 【備考】
    '

    Public Sub IPv6Set_Draw(ByVal IPv6Set_TxtLists() As System.Windows.Forms.TextBox)
        Dim sDataStr As String


        ' &HFFFFC0 is an OLE color in BGR order, which gives R=C0, G=FF, B=FF. Enabled boxes take
        ' the window background.
        If gtInfo.iIPv6Config = 0 Then
            'IPv6 Addressの表示
            '   入力不可、背景色を水色にする
            IPv6Set_TxtLists(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
            'Default Gatewayの表示
            '   入力不可、背景色を水色にする
            IPv6Set_TxtLists(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
            'Subnet Prefix Lengthの表示
            '   入力不可、背景色を水色にする
            IPv6Set_TxtLists(2).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFC0)
            'テキストボックスへ表示
            '   入力不可にする
            IPv6Set_TxtLists(0).Enabled = False
            IPv6Set_TxtLists(1).Enabled = False
            IPv6Set_TxtLists(2).Enabled = False
        Else
            'IPv6 Addressの表示
            '   入力可能、背景色を白色にする
            IPv6Set_TxtLists(0).BackColor = System.Drawing.SystemColors.Window
            'Default Gatewayの表示
            '   入力可能、背景色を白色にする
            IPv6Set_TxtLists(1).BackColor = System.Drawing.SystemColors.Window
            'Subnet Prefix Lengthの表示
            '   入力可能、背景色を白色にする
            IPv6Set_TxtLists(2).BackColor = System.Drawing.SystemColors.Window
            'テキストボックスへ表示
            '   入力可能にする
            IPv6Set_TxtLists(0).Enabled = True
            IPv6Set_TxtLists(1).Enabled = True
            IPv6Set_TxtLists(2).Enabled = True

        End If

        'IPv6 Addressの表示
        sDataStr = ""
        IPv6ToString(gtInfo.cIPv6Addr0, sDataStr)
        IPv6Set_TxtLists(0).Text = sDataStr & ""
        'Default Gatewayの表示
        sDataStr = ""
        IPv6ToString(gtInfo.cIPv6Gateway, sDataStr)
        IPv6Set_TxtLists(1).Text = sDataStr & ""
        'Subnet Prefix Lengthの表示
        IPv6Set_TxtLists(2).Text = Str(gtInfo.iIPv6PrefixLen)

    End Sub

    '
    'IPv6取得　表示
    '
    ' 【機能】
    '   IPv6取得情報の表示を行います。
    ' 【フォーマット】
    '   IPv6Get_Draw(IPv6Get_LblLists() as System.Windows.Forms.Label)
    ' 【パラメータ】
    '   IPv6Get_LblLists() as System.Windows.Forms.Label      :ラベルオブジェクトの配列
    ' 【戻り値】
    '   なし
    ' 【機能説明】
    '    メモリよりIPv6アドレスの情報を読み、Labelに表示します
    ' 【備考】
    '

    Public Sub IPv6Get_Draw(ByVal IPv6Get_LblLists() As System.Windows.Forms.Label)
        Dim sDataStr As String

        'IPv6 Stateful Address
        '   状態
        sDataStr = ""
        IPv6ToString(gtInfo.cIPv6Addr1, sDataStr)
        IPv6Get_LblLists(0).Text = sDataStr & ""
        'IPv6 Stateless Address
        '   状態
        sDataStr = ""
        IPv6ToString(gtInfo.cIPv6Addr2, sDataStr)
        IPv6Get_LblLists(1).Text = sDataStr & ""
        'IPv6 Link Local Address
        '   状態
        sDataStr = ""
        IPv6ToString(gtInfo.cIPv6Addr3, sDataStr)
        IPv6Get_LblLists(2).Text = sDataStr & ""

    End Sub

    '
    'IPv6設定 クリックイベント
    '
    ' 【機能】
    '   [設定する]ボタンをクリックした時の処理を行います。
    ' 【フォーマット】
    '   Public Sub IPv6Set_Click(ByVal IPv6Set_TxtLists() As System.Windows.Forms.TextBox)
    ' 【パラメータ】
    '   IPv6Set_TxtLists() as System.Windows.Forms.TextBox      :テキストボックスオブジェクトの配列
    ' 【戻り値】
    '   なし
    ' 【機能説明】
    '   メモリに設定項目の入力された値を設定し、プリンタへデータを送信します。
    ' 【備考】
    '   なし
    Public Sub IPv6Set_Click( _
                             ByVal IPv6Set_TxtLists() As System.Windows.Forms.TextBox)
        Dim ret As Integer                  '結果値
        Dim stRetMsg As String             '返信メッセージ
        Dim sDataStr As String
        Dim dPrefixLen As Double

        stRetMsg = ""

        'IPv6 アドレス
        sDataStr = IPv6Set_TxtLists(0).Text
        ' Each field is written into gtInfo as soon as it parses. If a later field is rejected,
        ' the earlier fields are already changed in memory, but nothing is sent until all three
        ' fields pass.
        ret = StringToIPv6(gtInfo.cIPv6Addr0, sDataStr)
        If ret < 0 Then
            MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:<IPv6 Address>", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, STR_TITLE)
            Exit Sub
        End If

        'Default Gateway
        sDataStr = IPv6Set_TxtLists(1).Text
        ret = StringToIPv6(gtInfo.cIPv6Gateway, sDataStr)
        If ret < 0 Then
            MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:<Default Gateway>", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, STR_TITLE)
            Exit Sub
        End If

        'Subnet Prefix Length
        dPrefixLen = Val(IPv6Set_TxtLists(2).Text)
        ' Val stops at the first character that is not numeric, and the result is checked before
        ' it is converted to Integer. "64" gives 64, "64abc" gives 64, and both "" and "abc" give
        ' 0, which is in range and accepted. "200" is rejected.
        If dPrefixLen < 0 Or 128 < dPrefixLen Then
            MsgBox("Invalid input paramter. Please confirm input paramter." & Chr(13) & "Details:<Subnet Prefix Length>", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, STR_TITLE)
            Exit Sub
        End If
        ' The prefix is stored only after the range check passes.
        gtInfo.iIPv6PrefixLen = dPrefixLen

        ' PutPrinterStatus returns nonzero on failure. GetErrorMsg turns that code into the
        ' message shown.
        ret = PutPrinterStatus()
        If ret <> RET_NOERR Then
            GetErrorMsg(ret, stRetMsg)
            MsgBox(stRetMsg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, STR_TITLE)
            Exit Sub
        End If

    End Sub


End Module
