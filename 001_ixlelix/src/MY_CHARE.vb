' Symbol-picker dialog: a grid of 81 buttons shows one symbol set at a time, chosen by the
' selected tab page, and confirming inserts the chosen symbol into a text box on another form.
' Data flows from the tab handler into CHARE_STR, then into the Text and Enabled state of the
' buttons in MYCOMM. A button click copies that text into MYLOCA_STR and into the large preview
' button Command4, and Command2_Click later writes MYLOCA_STR into whichever form the global key
' MY_Boolean_NAME selects. Load must fill MYCOMM before any tab handler runs, because the handler
' indexes that array.
Option Explicit On
Option Strict On
''' <summary>
''' Each handler in the form works on the same three fields, so a change to the grid size has to be
''' made in the fields, the Load wiring and both enable loops together.
''' </summary>
Friend Class MY_CHARE
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared with upper bound 80, so it holds 81 entries (0 to 80), one per grid button; an
    ''' empty string marks a slot that has no symbol on the current page.
    ''' </summary>
    Dim CHARE_STR(80) As String '符号数组
    ''' <summary>
    ''' Index-aligned with CHARE_STR: MYCOMM(I) always displays CHARE_STR(I); Load fills it by hand
    ''' from the designer buttons _Command1_0 to _Command1_80.
    ''' </summary>
    Dim MYCOMM(80) As Button '按钮数组
    ''' <summary>
    ''' Last picked symbol, shared by the click, activate, tab and confirm handlers; it starts empty
    ''' and is kept when the tab changes.
    ''' </summary>
    Dim MYLOCA_STR As String = ""

    ''' <summary>
    ''' Confirm button: routes the pending symbol to a target chosen by the string key in
    ''' MY_Boolean_NAME, then hides the dialog.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' Assigning to SelectedText replaces the current selection in the target box, or inserts
        ' at the caret when nothing is selected. If no symbol was picked yet, MYLOCA_STR is still
        ' empty and an empty string is written there.
        Select Case MY_Boolean_NAME
            Case "MY_WORD_TQ"
                '确认后把所选值插入到文本框中
                If MY_word = True Then
                    MY_TQ.MY_LYSH.SelectedText = MYLOCA_STR
                Else
                    MY_TQ.MY_TAOW.SelectedText = MYLOCA_STR
                End If
            ' The list keys each map to the RTextTQ box on a differently named form; a new caller
            ' needs both its own key string and a matching case here, or the confirm inserts
            ' nothing.
            Case "MY_WORD_TQ_LIST11"
                '确认后把所选值插入到文本框中
                MY_TQ_LIST11.RTextTQ.SelectedText = MYLOCA_STR
            Case "MY_WORD_TQ_LIST111"
                '确认后把所选值插入到文本框中
                MY_TQ_LIST111.RTextTQ.SelectedText = MYLOCA_STR
            Case "MY_WORD_TQ_LIST112"
                '确认后把所选值插入到文本框中
                MY_TQ_LIST112.RTextTQ.SelectedText = MYLOCA_STR
            Case "MY_WORD_TQ_LIST12"
                '确认后把所选值插入到文本框中
                MY_TQ_LIST12.RTextTQ.SelectedText = MYLOCA_STR
            Case "MY_WORD_TQ_LIST121"
                '确认后把所选值插入到文本框中
                MY_TQ_LIST121.RTextTQ.SelectedText = MYLOCA_STR
            Case "MY_WORD_JX"
                '确认后把所选值插入到文本框中
                MY_JX.MY_LYSH.SelectedText = MYLOCA_STR
            Case "MY_WORD_JX_LIST"
                '确认后把所选值插入到文本框中
                MY_JX_LIST.MY_LYSH.SelectedText = MYLOCA_STR
            ' These two keys have empty branches, so for them the confirm only hides the form and
            ' nothing is inserted.
            Case "MY_WORD_XGSW"
            Case "MY_WORD_XGFS"
        End Select
        ' Hide keeps this instance and its fields, so MYLOCA_STR and the current page are still
        ' there when the form is shown again; the Activated handler then puts the pick back into
        ' the preview button.
        Call Me.Hide()
    End Sub
    ''' <summary>
    ''' Cancel button: Close is used here rather than Hide, so no text is inserted anywhere.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Runs on each activation, including re-showing after a hide, so the preview button always
    ''' reflects the stored pick even though the grid buttons may have been rebuilt.
    ''' </summary>
    Private Sub MY_CHARE_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        '激活窗体填充数据
        Me.Command4.Text = MYLOCA_STR
    End Sub
    ''' <summary>
    ''' Wires the button array, shows an initial blank grid, fills the grid from the tab page that
    ''' is selected at load, then subscribes to tab changes.
    ''' </summary>
    Private Sub MY_CHARE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '把序列号赋值给按钮选项
        MYCOMM(0) = _Command1_0
        MYCOMM(1) = _Command1_1
        MYCOMM(2) = _Command1_2
        MYCOMM(3) = _Command1_3
        MYCOMM(4) = _Command1_4
        MYCOMM(5) = _Command1_5
        MYCOMM(6) = _Command1_6
        MYCOMM(7) = _Command1_7
        MYCOMM(8) = _Command1_8
        MYCOMM(9) = _Command1_9
        MYCOMM(10) = _Command1_10
        MYCOMM(11) = _Command1_11
        MYCOMM(12) = _Command1_12
        MYCOMM(13) = _Command1_13
        MYCOMM(14) = _Command1_14
        MYCOMM(15) = _Command1_15
        MYCOMM(16) = _Command1_16
        MYCOMM(17) = _Command1_17
        MYCOMM(18) = _Command1_18
        MYCOMM(19) = _Command1_19
        MYCOMM(20) = _Command1_20
        MYCOMM(21) = _Command1_21
        MYCOMM(22) = _Command1_22
        MYCOMM(23) = _Command1_23
        MYCOMM(24) = _Command1_24
        MYCOMM(25) = _Command1_25
        MYCOMM(26) = _Command1_26
        MYCOMM(27) = _Command1_27
        MYCOMM(28) = _Command1_28
        MYCOMM(29) = _Command1_29
        MYCOMM(30) = _Command1_30
        MYCOMM(31) = _Command1_31
        MYCOMM(32) = _Command1_32
        MYCOMM(33) = _Command1_33
        MYCOMM(34) = _Command1_34
        MYCOMM(35) = _Command1_35
        MYCOMM(36) = _Command1_36
        MYCOMM(37) = _Command1_37
        MYCOMM(38) = _Command1_38
        MYCOMM(39) = _Command1_39
        MYCOMM(40) = _Command1_40
        MYCOMM(41) = _Command1_41
        MYCOMM(42) = _Command1_42
        MYCOMM(43) = _Command1_43
        MYCOMM(44) = _Command1_44
        MYCOMM(45) = _Command1_45
        MYCOMM(46) = _Command1_46
        MYCOMM(47) = _Command1_47
        MYCOMM(48) = _Command1_48
        MYCOMM(49) = _Command1_49
        MYCOMM(50) = _Command1_50
        MYCOMM(51) = _Command1_51
        MYCOMM(52) = _Command1_52
        MYCOMM(53) = _Command1_53
        MYCOMM(54) = _Command1_54
        MYCOMM(55) = _Command1_55
        MYCOMM(56) = _Command1_56
        MYCOMM(57) = _Command1_57
        MYCOMM(58) = _Command1_58
        MYCOMM(59) = _Command1_59
        MYCOMM(60) = _Command1_60
        MYCOMM(61) = _Command1_61
        MYCOMM(62) = _Command1_62
        MYCOMM(63) = _Command1_63
        MYCOMM(64) = _Command1_64
        MYCOMM(65) = _Command1_65
        MYCOMM(66) = _Command1_66
        MYCOMM(67) = _Command1_67
        MYCOMM(68) = _Command1_68
        MYCOMM(69) = _Command1_69
        MYCOMM(70) = _Command1_70
        MYCOMM(71) = _Command1_71
        MYCOMM(72) = _Command1_72
        MYCOMM(73) = _Command1_73
        MYCOMM(74) = _Command1_74
        MYCOMM(75) = _Command1_75
        MYCOMM(76) = _Command1_76
        MYCOMM(77) = _Command1_77
        MYCOMM(78) = _Command1_78
        MYCOMM(79) = _Command1_79
        MYCOMM(80) = _Command1_80
        '窗体加载把按钮的字符赋值
        Dim I As Integer
        ' At this point CHARE_STR has not been filled, so each entry is Nothing; in VB, Nothing
        ' compared with "" using = is True, so this pass disables every button and clears its text
        ' before the tab handler fills them.
        For I = 0 To 80
            If CHARE_STR(I) = "" Then
                MYCOMM(I).Enabled = False
            Else
                MYCOMM(I).Enabled = True
            End If
            MYCOMM(I).Text = CHARE_STR(I)

        Next I
        ' Calls the tab handler directly once so the grid matches whichever page is already
        ' selected at load, because no tab event has fired yet.
        TabControl1_Click(TabControl1, New System.EventArgs())
        ' The same handler is also bound to TabControl1.Click through Handles, so it runs when the
        ' tab index changes and when the tab strip is clicked; each run rebuilds the grid from
        ' scratch, so repeated runs give the same result.
        AddHandler TabControl1.SelectedIndexChanged, AddressOf TabControl1_Click
    End Sub

    ''' <summary>
    ''' Refills CHARE_STR from a fixed table for the selected page, then pushes it onto the buttons.
    ''' Every case writes all 81 slots, padding with "", so nothing from the previous page survives;
    ''' a case that wrote fewer slots would leave old symbols on the buttons.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' Dispatch is by the tab page's Name, so renaming a page in the designer makes this Select
        ' match nothing, and the grid keeps the previous page's symbols.
        Select Case TabControl1.SelectedTab.Name
            ' Unit symbols: slots 0 to 28 are filled, which is 29 symbols, so buttons 29 to 80 end
            ' up disabled. Slot 24 holds two characters, and the whole string is inserted as one
            ' pick.
            Case "TabPage1"
                '单位符号
                CHARE_STR(0) = "°"
                CHARE_STR(1) = "′"
                CHARE_STR(2) = "″"
                CHARE_STR(3) = "＄"
                CHARE_STR(4) = "￥"
                CHARE_STR(5) = "〒"
                CHARE_STR(6) = "￠"
                CHARE_STR(7) = "￡"
                CHARE_STR(8) = "％"
                CHARE_STR(9) = "＠"
                CHARE_STR(10) = "℃"
                CHARE_STR(11) = "℉"
                CHARE_STR(12) = "﹩"
                CHARE_STR(13) = "﹪"
                CHARE_STR(14) = "‰"
                CHARE_STR(15) = "﹫"
                CHARE_STR(16) = "㏕"
                CHARE_STR(17) = "㎜"
                CHARE_STR(18) = "㎝"
                CHARE_STR(19) = "㎞"
                CHARE_STR(20) = "㏎"
                CHARE_STR(21) = "㎡"
                CHARE_STR(22) = "㎎"
                CHARE_STR(23) = "㎏"
                CHARE_STR(24) = "㏄°"
                CHARE_STR(25) = "○"
                CHARE_STR(26) = "¤"
                CHARE_STR(27) = "dm"
                CHARE_STR(28) = "m"
                ' Blank padding from here to slot 80; the enable loop below turns each of these
                ' into a disabled, empty button.
                CHARE_STR(29) = ""
                CHARE_STR(30) = ""
                CHARE_STR(31) = ""
                CHARE_STR(32) = ""
                CHARE_STR(33) = ""
                CHARE_STR(34) = ""
                CHARE_STR(35) = ""
                CHARE_STR(36) = ""
                CHARE_STR(37) = ""
                CHARE_STR(38) = ""
                CHARE_STR(39) = ""
                CHARE_STR(40) = ""
                CHARE_STR(41) = ""
                CHARE_STR(42) = ""
                CHARE_STR(43) = ""
                CHARE_STR(44) = ""
                CHARE_STR(45) = ""
                CHARE_STR(46) = ""
                CHARE_STR(47) = ""
                CHARE_STR(48) = ""
                CHARE_STR(49) = ""
                CHARE_STR(50) = ""
                CHARE_STR(51) = ""
                CHARE_STR(52) = ""
                CHARE_STR(53) = ""
                CHARE_STR(54) = ""
                CHARE_STR(55) = ""
                CHARE_STR(56) = ""
                CHARE_STR(57) = ""
                CHARE_STR(58) = ""
                CHARE_STR(59) = ""
                CHARE_STR(60) = ""
                CHARE_STR(61) = ""
                CHARE_STR(62) = ""
                CHARE_STR(63) = ""
                CHARE_STR(64) = ""
                CHARE_STR(65) = ""
                CHARE_STR(66) = ""
                CHARE_STR(67) = ""
                CHARE_STR(68) = ""
                CHARE_STR(69) = ""
                CHARE_STR(70) = ""
                CHARE_STR(71) = ""
                CHARE_STR(72) = ""
                CHARE_STR(73) = ""
                CHARE_STR(74) = ""
                CHARE_STR(75) = ""
                CHARE_STR(76) = ""
                CHARE_STR(77) = ""
                CHARE_STR(78) = ""
                CHARE_STR(79) = ""
                CHARE_STR(80) = ""

            ' Punctuation page: all 81 slots are filled, so every button is enabled. Some entries
            ' carry leading or trailing spaces, for example slot 10 " ‥", and because button text
            ' is copied verbatim, those spaces are inserted too.
            Case "TabPage2"
                '标点符号
                CHARE_STR(0) = "，"
                CHARE_STR(1) = "、"
                CHARE_STR(2) = "。"
                CHARE_STR(3) = "．"
                CHARE_STR(4) = "；"
                CHARE_STR(5) = "："
                CHARE_STR(6) = "？"
                CHARE_STR(7) = "！"
                CHARE_STR(8) = "︰"
                CHARE_STR(9) = "…"
                ' Leading space kept as written; the picked value is this two-character string.
                CHARE_STR(10) = " ‥"
                CHARE_STR(11) = "′"
                CHARE_STR(12) = "‵"
                CHARE_STR(13) = "々"
                CHARE_STR(14) = "～"
                CHARE_STR(15) = "‖"
                CHARE_STR(16) = "ˇ"
                CHARE_STR(17) = "ˉ"
                CHARE_STR(18) = "﹐"
                CHARE_STR(19) = "﹑"
                CHARE_STR(20) = "﹒"
                CHARE_STR(21) = "·"
                CHARE_STR(22) = "﹑"
                CHARE_STR(23) = "﹒"
                CHARE_STR(24) = "·"
                CHARE_STR(25) = "﹔"
                CHARE_STR(26) = "﹕"
                CHARE_STR(27) = "﹖"
                CHARE_STR(28) = "﹗"
                CHARE_STR(29) = "｜"
                CHARE_STR(30) = "-"
                CHARE_STR(31) = "︱"
                CHARE_STR(32) = "-"
                CHARE_STR(33) = "︳"
                CHARE_STR(34) = " ︴"
                CHARE_STR(35) = "﹏"
                CHARE_STR(36) = "（"
                CHARE_STR(37) = "）"
                CHARE_STR(38) = "︵ "
                CHARE_STR(39) = "︶ "
                CHARE_STR(40) = "｛"
                CHARE_STR(41) = "｝"
                CHARE_STR(42) = "︷"
                CHARE_STR(43) = "︸ "
                CHARE_STR(44) = "〔"
                CHARE_STR(45) = " 〕"
                CHARE_STR(46) = " ︹ "
                CHARE_STR(47) = "︺"
                CHARE_STR(48) = "【 "
                CHARE_STR(49) = "】"
                CHARE_STR(50) = "︻ "
                CHARE_STR(51) = " ︼"
                CHARE_STR(52) = "《"
                CHARE_STR(53) = " 》"
                CHARE_STR(54) = "︽ "
                CHARE_STR(55) = "︾"
                CHARE_STR(56) = "〈 "
                CHARE_STR(57) = "〉"
                CHARE_STR(58) = "︿ "
                CHARE_STR(59) = "﹀ "
                CHARE_STR(60) = "「 "
                CHARE_STR(61) = "」"
                CHARE_STR(62) = "﹁ "
                CHARE_STR(63) = "﹂ "
                CHARE_STR(64) = " 『 "
                CHARE_STR(65) = "』"
                CHARE_STR(66) = "﹃"
                CHARE_STR(67) = "﹄ "
                CHARE_STR(68) = "﹙"
                CHARE_STR(69) = "﹚"
                CHARE_STR(70) = "﹛"
                CHARE_STR(71) = "﹜"
                CHARE_STR(72) = "﹝"
                CHARE_STR(73) = "﹞"
                ' A doubled quote inside a VB string literal is one quote character, so this slot
                ' and the next hold a single straight double quote.
                CHARE_STR(74) = """"
                CHARE_STR(75) = """"
                CHARE_STR(76) = "〝"
                CHARE_STR(77) = "〞"
                CHARE_STR(78) = "ˋ"
                CHARE_STR(79) = "ˊ"
                ' Two characters, a space and then an apostrophe, and both are inserted.
                CHARE_STR(80) = " '"
            ' Special symbols: slots 0 to 53 are filled (54 symbols), and slots 54 to 80 are
            ' blank.
            Case "TabPage3"
                '特殊符号
                CHARE_STR(0) = "＃"
                CHARE_STR(1) = "＠"
                CHARE_STR(2) = "＆"
                CHARE_STR(3) = "＊"
                CHARE_STR(4) = "※"
                CHARE_STR(5) = "§"
                CHARE_STR(6) = "〃"
                CHARE_STR(7) = "№"
                CHARE_STR(8) = "〓"
                CHARE_STR(9) = "○"
                CHARE_STR(10) = "●"
                CHARE_STR(11) = "△"
                CHARE_STR(12) = "▲"
                CHARE_STR(13) = "◎"
                CHARE_STR(14) = "☆"
                CHARE_STR(15) = "★"
                CHARE_STR(16) = "◇"
                CHARE_STR(17) = "◆"
                CHARE_STR(18) = "□"
                CHARE_STR(19) = "■"
                CHARE_STR(20) = "▽"
                CHARE_STR(21) = "▼"
                CHARE_STR(22) = "㊣"
                CHARE_STR(23) = "℅"
                CHARE_STR(24) = "ˉ"
                CHARE_STR(25) = "＿"
                CHARE_STR(26) = "﹉"
                CHARE_STR(27) = "﹊"
                CHARE_STR(28) = "﹍"
                CHARE_STR(29) = "﹎"
                CHARE_STR(30) = " ￣"
                CHARE_STR(31) = "﹋"
                CHARE_STR(32) = "﹌"
                CHARE_STR(33) = "﹟"
                CHARE_STR(34) = "﹠"
                CHARE_STR(35) = "﹡"
                CHARE_STR(36) = "♀"
                CHARE_STR(37) = " ♂"
                CHARE_STR(38) = "⊕"
                CHARE_STR(39) = "⊙"
                CHARE_STR(40) = "↑"
                CHARE_STR(41) = "↓"
                CHARE_STR(42) = "←"
                CHARE_STR(43) = "→"
                CHARE_STR(44) = "↖"
                CHARE_STR(45) = "↗"
                CHARE_STR(46) = "↙"
                CHARE_STR(47) = "↘"
                CHARE_STR(48) = "∥"
                CHARE_STR(49) = "∣"
                CHARE_STR(50) = "／"
                CHARE_STR(51) = "＼"
                CHARE_STR(52) = "∕"
                CHARE_STR(53) = "﹨"
                ' Blank padding starts here for this page.
                CHARE_STR(54) = ""
                CHARE_STR(55) = ""
                CHARE_STR(56) = ""
                CHARE_STR(57) = ""
                CHARE_STR(58) = ""
                CHARE_STR(59) = ""
                CHARE_STR(60) = ""
                CHARE_STR(61) = ""
                CHARE_STR(62) = ""
                CHARE_STR(63) = ""
                CHARE_STR(64) = ""
                CHARE_STR(65) = ""
                CHARE_STR(66) = ""
                CHARE_STR(67) = ""
                CHARE_STR(68) = ""
                CHARE_STR(69) = ""
                CHARE_STR(70) = ""
                CHARE_STR(71) = ""
                CHARE_STR(72) = ""
                CHARE_STR(73) = ""
                CHARE_STR(74) = ""
                CHARE_STR(75) = ""
                CHARE_STR(76) = ""
                CHARE_STR(77) = ""
                CHARE_STR(78) = ""
                CHARE_STR(79) = ""
                CHARE_STR(80) = ""

            ' Math symbols: slots 0 to 71 are filled (72 symbols), so only the last nine buttons,
            ' 72 to 80, are disabled. Several symbols also appear on other pages, such as the
            ' degree marks at 69 to 71.
            Case "TabPage4"
                '数学符号
                CHARE_STR(0) = "≈"
                CHARE_STR(1) = "≡"
                CHARE_STR(2) = "≠"
                CHARE_STR(3) = "＝"
                CHARE_STR(4) = "≤"
                CHARE_STR(5) = "≥"
                CHARE_STR(6) = "＜"
                CHARE_STR(7) = "＞"
                CHARE_STR(8) = "≮"
                CHARE_STR(9) = "≯"
                CHARE_STR(10) = "∷"
                CHARE_STR(11) = "±"
                CHARE_STR(12) = "＋"
                CHARE_STR(13) = "－"
                CHARE_STR(14) = "×"
                CHARE_STR(15) = "÷"
                CHARE_STR(16) = "／"
                CHARE_STR(17) = "∫"
                CHARE_STR(18) = "∮"
                CHARE_STR(19) = "∝"
                CHARE_STR(20) = "∞"
                CHARE_STR(21) = "∧"
                CHARE_STR(22) = "∨"
                CHARE_STR(23) = "∑"
                CHARE_STR(24) = "∏"
                CHARE_STR(25) = "∪"
                CHARE_STR(26) = "∩"
                CHARE_STR(27) = "∈"
                CHARE_STR(28) = "∵"
                CHARE_STR(29) = "∴"
                CHARE_STR(30) = "⊥"
                CHARE_STR(31) = "∥"
                CHARE_STR(32) = "∠"
                CHARE_STR(33) = "⌒"
                CHARE_STR(34) = "⊙"
                CHARE_STR(35) = "≌"
                CHARE_STR(36) = "∽"
                CHARE_STR(37) = "√"
                CHARE_STR(38) = "≦"
                CHARE_STR(39) = "≧"
                CHARE_STR(40) = "≒"
                CHARE_STR(41) = "≡"
                CHARE_STR(42) = "﹢"
                CHARE_STR(43) = "﹣"
                CHARE_STR(44) = "﹤"
                CHARE_STR(45) = "﹥"
                CHARE_STR(46) = "﹦"
                CHARE_STR(47) = "～"
                CHARE_STR(48) = "∟"
                CHARE_STR(49) = "⊿"
                CHARE_STR(50) = "㏒"
                CHARE_STR(51) = "㏑"
                CHARE_STR(52) = "α"
                CHARE_STR(53) = "β"
                CHARE_STR(54) = "δ"
                CHARE_STR(55) = "ε"
                CHARE_STR(56) = "ζ"
                CHARE_STR(57) = "η"
                CHARE_STR(58) = "θ"
                CHARE_STR(59) = "ι"
                CHARE_STR(60) = "κ"
                CHARE_STR(61) = "@"
                CHARE_STR(62) = "‰"
                CHARE_STR(63) = "π"
                CHARE_STR(64) = "φ"
                CHARE_STR(65) = "Ω"
                CHARE_STR(66) = "ρ"
                CHARE_STR(67) = "△"
                CHARE_STR(68) = "Rt"
                CHARE_STR(69) = "°"
                CHARE_STR(70) = "′"
                CHARE_STR(71) = "″"
                CHARE_STR(72) = ""
                CHARE_STR(73) = ""
                CHARE_STR(74) = ""
                CHARE_STR(75) = ""
                CHARE_STR(76) = ""
                CHARE_STR(77) = ""
                CHARE_STR(78) = ""
                CHARE_STR(79) = ""
                CHARE_STR(80) = ""

            ' Pinyin page: slots 0 to 31 are filled (32 entries), and slots 32 to 80 are blank.
            Case "TabPage5"
                '拼音
                CHARE_STR(0) = "ā"
                CHARE_STR(1) = "á"
                CHARE_STR(2) = "ǎ"
                CHARE_STR(3) = "à"
                CHARE_STR(4) = "ō"
                CHARE_STR(5) = "ó"
                CHARE_STR(6) = "ǒ"
                CHARE_STR(7) = "ò"
                CHARE_STR(8) = "ē"
                CHARE_STR(9) = "é"
                CHARE_STR(10) = "ě"
                CHARE_STR(11) = "è"
                CHARE_STR(12) = "ī"
                CHARE_STR(13) = "í"
                CHARE_STR(14) = "ǐ"
                CHARE_STR(15) = "ì"
                CHARE_STR(16) = "ū"
                CHARE_STR(17) = "ú"
                CHARE_STR(18) = "ǔ"
                CHARE_STR(19) = "ù"
                CHARE_STR(20) = "ǖ"
                CHARE_STR(21) = "ǘ"
                CHARE_STR(22) = "ǚ"
                CHARE_STR(23) = "ǜ"
                CHARE_STR(24) = "ü"
                CHARE_STR(25) = "ê"
                CHARE_STR(26) = "ɑ"
                ' Built with ChrW from a code point instead of a literal character; slot 29 does
                ' the same.
                CHARE_STR(27) = ChrW(&HE7C7)
                CHARE_STR(28) = "ň"
                CHARE_STR(29) = ChrW(&HE7C8)
                CHARE_STR(30) = "ɡ"
                CHARE_STR(31) = "ń"
                CHARE_STR(32) = ""
                CHARE_STR(33) = ""
                CHARE_STR(34) = ""
                CHARE_STR(35) = ""
                CHARE_STR(36) = ""
                CHARE_STR(37) = ""
                CHARE_STR(38) = ""
                CHARE_STR(39) = ""
                CHARE_STR(40) = ""
                CHARE_STR(41) = ""
                CHARE_STR(42) = ""
                CHARE_STR(43) = ""
                CHARE_STR(44) = ""
                CHARE_STR(45) = ""
                CHARE_STR(46) = ""
                CHARE_STR(47) = ""
                CHARE_STR(48) = ""
                CHARE_STR(49) = ""
                CHARE_STR(50) = ""
                CHARE_STR(51) = ""
                CHARE_STR(52) = ""
                CHARE_STR(53) = ""
                CHARE_STR(54) = ""
                CHARE_STR(55) = ""
                CHARE_STR(56) = ""
                CHARE_STR(57) = ""
                CHARE_STR(58) = ""
                CHARE_STR(59) = ""
                CHARE_STR(60) = ""
                CHARE_STR(61) = ""
                CHARE_STR(62) = ""
                CHARE_STR(63) = ""
                CHARE_STR(64) = ""
                CHARE_STR(65) = ""
                CHARE_STR(66) = ""
                CHARE_STR(67) = ""
                CHARE_STR(68) = ""
                CHARE_STR(69) = ""
                CHARE_STR(70) = ""
                CHARE_STR(71) = ""
                CHARE_STR(72) = ""
                CHARE_STR(73) = ""
                CHARE_STR(74) = ""
                CHARE_STR(75) = ""
                CHARE_STR(76) = ""
                CHARE_STR(77) = ""
                CHARE_STR(78) = ""
                CHARE_STR(79) = ""
                CHARE_STR(80) = ""

            ' Numbering page: all 81 slots are filled in runs of 22 Roman numerals (0–21), 20
            ' dotted numbers (22–41), 19 parenthesized numbers (42–60) and 10 circled numbers
            ' (61–70), then 10 more symbols (71–80).
            Case "TabPage6"
                '数字序号
                '罗马字符号 
                CHARE_STR(0) = "ⅰ"
                CHARE_STR(1) = "ⅱ"
                CHARE_STR(2) = "ⅲ"
                CHARE_STR(3) = "ⅳ"
                CHARE_STR(4) = "ⅴ"
                CHARE_STR(5) = "ⅵ"
                CHARE_STR(6) = "ⅶ"
                CHARE_STR(7) = "ⅷ"
                CHARE_STR(8) = "ⅸ"
                CHARE_STR(9) = "ⅹ"
                CHARE_STR(10) = "Ⅰ"
                CHARE_STR(11) = "Ⅱ"
                CHARE_STR(12) = "Ⅲ"
                CHARE_STR(13) = "Ⅳ"
                CHARE_STR(14) = "Ⅴ"
                CHARE_STR(15) = "Ⅵ"
                CHARE_STR(16) = "Ⅶ"
                CHARE_STR(17) = "Ⅷ"
                CHARE_STR(18) = "Ⅸ"
                CHARE_STR(19) = "Ⅹ"
                CHARE_STR(20) = "Ⅺ"
                CHARE_STR(21) = "Ⅻ"
                '数字序号
                CHARE_STR(22) = "⒈"
                CHARE_STR(23) = "⒉"
                CHARE_STR(24) = "⒊"
                CHARE_STR(25) = "⒋"
                CHARE_STR(26) = "⒌"
                CHARE_STR(27) = "⒍"
                CHARE_STR(28) = "⒎"
                CHARE_STR(29) = "⒏"
                CHARE_STR(30) = "⒐"
                CHARE_STR(31) = "⒑"
                CHARE_STR(32) = "⒒"
                CHARE_STR(33) = "⒓"
                CHARE_STR(34) = "⒔"
                CHARE_STR(35) = "⒕"
                CHARE_STR(36) = "⒖"
                CHARE_STR(37) = "⒗"
                CHARE_STR(38) = "⒘"
                CHARE_STR(39) = "⒙"
                CHARE_STR(40) = "⒚"
                CHARE_STR(41) = "⒛"
                CHARE_STR(42) = "⑴"
                CHARE_STR(43) = "⑵"
                CHARE_STR(44) = "⑶"
                CHARE_STR(45) = "⑷"
                CHARE_STR(46) = "⑸"
                CHARE_STR(47) = "⑹"
                CHARE_STR(48) = "⑺"
                CHARE_STR(49) = "⑻"
                CHARE_STR(50) = "⑼"
                CHARE_STR(51) = "⑽"
                CHARE_STR(52) = "⑾"
                CHARE_STR(53) = "⑿"
                CHARE_STR(54) = "⒀"
                CHARE_STR(55) = "⒁"
                CHARE_STR(56) = "⒂"
                CHARE_STR(57) = "⒃"
                CHARE_STR(58) = "⒄"
                CHARE_STR(59) = "⒅"
                CHARE_STR(60) = "⒆"
                CHARE_STR(61) = "①"
                CHARE_STR(62) = "②"
                CHARE_STR(63) = "③"
                CHARE_STR(64) = "④"
                CHARE_STR(65) = "⑤"
                CHARE_STR(66) = "⑥"
                CHARE_STR(67) = "⑦"
                CHARE_STR(68) = "⑧"
                CHARE_STR(69) = "⑨"
                CHARE_STR(70) = "⑩"
                CHARE_STR(71) = "㈠"
                CHARE_STR(72) = "㈡"
                CHARE_STR(73) = "㈢"
                CHARE_STR(74) = "㈣"
                CHARE_STR(75) = "㈤"
                CHARE_STR(76) = "㈥"
                CHARE_STR(77) = "㈦"
                CHARE_STR(78) = "㈧"
                CHARE_STR(79) = "㈨"
                CHARE_STR(80) = "㈩"
        End Select
        ' Same enable and text rule as in Load: an empty string disables the button, so disabled
        ' buttons raise no click and an empty slot can never become the pick.
        Dim I As Integer
        For I = 0 To 80
            If CHARE_STR(I) = "" Then
                MYCOMM(I).Enabled = False
            Else
                MYCOMM(I).Enabled = True
            End If
            MYCOMM(I).Text = CHARE_STR(I)

        Next I
        ' Reasserts the preview from MYLOCA_STR, so a pick made on one page stays pending after
        ' switching to another page.
        Command4.Text = MYLOCA_STR
    End Sub

    ''' <summary>
    ''' One handler serves all 81 grid buttons; the sender tells which one was clicked. Adding a
    ''' button to the grid means adding it to this Handles list as well as to MYCOMM.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command1_80.Click, _Command1_79.Click, _Command1_78.Click, _Command1_77.Click, _Command1_76.Click, _Command1_75.Click, _Command1_74.Click, _Command1_73.Click, _Command1_72.Click, _Command1_71.Click, _Command1_70.Click, _Command1_69.Click, _Command1_68.Click, _Command1_67.Click, _Command1_66.Click, _Command1_65.Click, _Command1_64.Click, _Command1_63.Click, _Command1_62.Click, _Command1_61.Click, _Command1_60.Click, _Command1_59.Click, _Command1_58.Click, _Command1_57.Click, _Command1_56.Click, _Command1_55.Click, _Command1_54.Click, _Command1_53.Click, _Command1_52.Click, _Command1_51.Click, _Command1_50.Click, _Command1_49.Click, _Command1_48.Click, _Command1_47.Click, _Command1_46.Click, _Command1_45.Click, _Command1_44.Click, _Command1_43.Click, _Command1_42.Click, _Command1_41.Click, _Command1_40.Click, _Command1_39.Click, _Command1_38.Click, _Command1_37.Click, _Command1_36.Click, _Command1_35.Click, _Command1_34.Click, _Command1_33.Click, _Command1_32.Click, _Command1_31.Click, _Command1_30.Click, _Command1_29.Click, _Command1_28.Click, _Command1_27.Click, _Command1_26.Click, _Command1_25.Click, _Command1_24.Click, _Command1_23.Click, _Command1_22.Click, _Command1_21.Click, _Command1_20.Click, _Command1_19.Click, _Command1_18.Click, _Command1_17.Click, _Command1_16.Click, _Command1_15.Click, _Command1_14.Click, _Command1_13.Click, _Command1_12.Click, _Command1_11.Click, _Command1_10.Click, _Command1_9.Click, _Command1_8.Click, _Command1_7.Click, _Command1_6.Click, _Command1_5.Click, _Command1_4.Click, _Command1_3.Click, _Command1_2.Click, _Command1_1.Click, _Command1_0.Click
        ' Only the preview changes here; nothing is inserted until the confirm button runs.
        Me.Command4.Text = CType(eventSender, System.Windows.Forms.Button).Text '把点击的文本赋值给大button
        ' Storing the text rather than an index keeps the pick valid after a tab change overwrites
        ' CHARE_STR. For example, clicking "㎞" on the units page and then switching pages still
        ' leaves "㎞" ready to insert.
        MYLOCA_STR = CType(eventSender, System.Windows.Forms.Button).Text

    End Sub


End Class
