' Runs once when the main form loads and prepares what the launcher shows before the user acts. It
' trims the tab controls, fills a label, registers the form in the clipboard viewer chain, makes
' sure the .\th\ folder tree exists, then scans .\th\fan\ to build the fangame list view and the
' Fan Games menu. When the file-path option is checked it fills each game's textbox from its
' shortcut in .\th\ and copies that text into tooltips. Last, it rewrites the saved option strings
' into the chosen interface language and loads the saved options into their controls; the rewrite
' must come first so the stored strings line up with the combo box entries.
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the form's Load event, so all of this runs before the form is first shown. The steps
    ''' pass nothing to each other through locals; they work through form fields and My.Settings.
    ''' The menus, image lists, ListView1 and fangamecount are only appended to here and are never
    ''' cleared first.
    ''' </summary>
    Private Sub main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'TabControl setup
        TabControl1.TabPages.Remove(TabPage4)
        TabControl2.TabPages.Remove(TabPage11)

        'Fills the label with the body text
        Label40.Text = GetBody()

        'Disables the web browser and sends the link label to the back
        DirectCast(WebBrowser7, Control).Enabled = False
        ' SendToBack moves the link label to the bottom of its parent's z-order, so any sibling
        ' control that overlaps it draws on top of it.
        LinkLabel3.SendToBack()

        'Starts the clipboard viewer
        Timer1.Start()
        ' SetClipboardViewer is the Win32 call that adds this window to the clipboard viewer
        ' chain. It returns the handle of the window that was next in the chain, or zero when no
        ' other viewer was registered, so cbvh holds that next handle rather than this form's own.
        Dim cbvh As Integer = SetClipboardViewer(Me.Handle.ToInt32)

        'Checks if theres an error
        If cbvh.ToString.EndsWith(".rpy") Then
            While Not cbvh = Me.Handle.ToInt32
                cbvh = SetClipboardViewer(Me.Handle.ToInt32)
            End While
        End If

        'Creates and checks a few directories
        If Not System.IO.Directory.Exists(".\th\") Then System.IO.Directory.CreateDirectory(".\th\")
        ' The paths are relative, so they resolve against the process's current directory, not
        ' necessarily the folder the program file sits in. .\th\ is handled just above, and fan
        ' plus the five numbered folders sit under it; CreateDirectory does nothing when the
        ' folder already exists.
        If Not System.IO.Directory.Exists(".\th\fan\") Then System.IO.Directory.CreateDirectory(".\th\fan\")
        If Not System.IO.Directory.Exists(".\th\th01\") Then System.IO.Directory.CreateDirectory(".\th\th01\")
        If Not System.IO.Directory.Exists(".\th\th02\") Then System.IO.Directory.CreateDirectory(".\th\th02\")
        If Not System.IO.Directory.Exists(".\th\th03\") Then System.IO.Directory.CreateDirectory(".\th\th03\")
        If Not System.IO.Directory.Exists(".\th\th04\") Then System.IO.Directory.CreateDirectory(".\th\th04\")
        If Not System.IO.Directory.Exists(".\th\th05\") Then System.IO.Directory.CreateDirectory(".\th\th05\")

        'Detects and adds fangames
        If System.IO.Directory.Exists(".\th\fan\") Then
            ' Both view sizes use ImageList2. Each item's image key is its file's full path, and
            ' the icon is stored under that same key below, so the list view finds each icon by
            ' path when it draws.
            ListView1.LargeImageList = ImageList2
            ListView1.SmallImageList = ImageList2
            ' fgm covers only the top level of .\th\fan\: its subfolders are handled by the first
            ' loop and the files directly inside it by the second.
            Dim fgm As New IO.DirectoryInfo(".\th\fan\")
            Dim gfo As IO.FileInfo
            Dim fico As Icon
            Dim fan As ListViewItem = Nothing

            'Adds fangames stored in subdirectories
            For Each folderPath As String In System.IO.Directory.GetDirectories(".\th\fan\")
                fan = New ListViewItem(folderPath)
                ' Each subfolder becomes a submenu under Fan Games whose caption is the path
                ' exactly as GetDirectories returns it, e.g. .\th\fan\Series for a folder named
                ' Series, not the bare folder name.
                Dim fgmdir As New ToolStripMenuItem
                fgmdir.Text = folderPath
                FanGamesToolStripMenuItem.DropDownItems.Add(fgmdir)

                Dim subFolder As New IO.DirectoryInfo(folderPath)
                ' Only files directly inside the subfolder are read, not deeper folders. These
                ' files get entries under their folder's submenu but are not put into ListView1 or
                ' the image lists; only top-level files of .\th\fan\ appear in the list view.
                For Each gfo In subFolder.GetFiles
                    fan = New ListViewItem(System.IO.Path.GetFileNameWithoutExtension(gfo.Name), gfo.FullName)
                    ' A shortcut whose game was moved shows its own icon, so this Load handler goes on.
                    fico = GetTargetIcon(gfo.FullName)

                    Dim ddit2 As New ToolStripMenuItem
                    ' The entry shows the file name without its extension, e.g. Game for Game.lnk.
                    ' Every entry uses the one FangameMenuItem_Click handler, so the full path
                    ' kept in Tag is what tells entries apart.
                    ddit2.Text = System.IO.Path.GetFileNameWithoutExtension(gfo.Name)
                    ddit2.Tag = gfo.FullName
                    ddit2.Image = GetTargetIcon(gfo.FullName).ToBitmap
                    ' ImageScaling None keeps the bitmap at the icon's own size instead of fitting
                    ' it to the menu's image area.
                    ddit2.ImageScaling = ToolStripItemImageScaling.None
                    AddHandler ddit2.Click, AddressOf FangameMenuItem_Click
                    fgmdir.DropDownItems.Add(ddit2)

                    ' fangamecount grows by one per file in both loops, so it counts files rather
                    ' than folders and includes files inside subfolders. For example, two
                    ' subfolders of three files each plus four top-level files add 10. It is never
                    ' reset here, so the sum adds to whatever value the field already had.
                    fangamecount = fangamecount + 1

                Next
            Next

            'Adds fangames in the fan directory
            For Each gfo In fgm.GetFiles
                ' For a file .\th\fan\Foo.lnk the item text is Foo and its image key is the value
                ' from FileInfo.FullName, which is an absolute path.
                fan = New ListViewItem(System.IO.Path.GetFileNameWithoutExtension(gfo.Name), gfo.FullName)
                fico = GetTargetIcon(gfo.FullName)
                ' Three columns follow the name, in this order: the last access date as a short
                ' date string, the text GetTargetPath returns for the file, and the file's full
                ' path. So subitem 1 is the date, 2 the target and 3 the full path.
                Dim fgmsd() As ListViewItem.ListViewSubItem = {New ListViewItem.ListViewSubItem(fan, gfo.LastAccessTime.ToShortDateString), New ListViewItem.ListViewSubItem(fan, GetTargetPath(gfo.FullName)), New ListViewItem.ListViewSubItem(fan, gfo.FullName)}
                ' The same icon goes into both image lists under the full-path key; ImageList2 is
                ' the one assigned to ListView1 above, and it matches the key given to the item.
                ImageList1.Images.Add(gfo.FullName, fico)
                ImageList2.Images.Add(gfo.FullName, fico)
                fan.SubItems.AddRange(fgmsd)
                ' ListView1.Tag is overwritten on every pass. After the loop it holds the full
                ' path of the last file listed, or keeps its earlier value when the folder has no
                ' top-level files.
                ListView1.Tag = gfo.FullName
                ListView1.Items.Add(fan)

                ' Top-level files also get a Fan Games entry, added directly under the menu after
                ' the folder submenus made by the first loop, with the same Tag and handler
                ' scheme.
                Dim ddit As New ToolStripMenuItem
                ddit.Text = System.IO.Path.GetFileNameWithoutExtension(gfo.Name)
                ddit.Tag = gfo.FullName
                ddit.Image = GetTargetIcon(gfo.FullName).ToBitmap
                ddit.ImageScaling = ToolStripItemImageScaling.None
                AddHandler ddit.Click, AddressOf FangameMenuItem_Click
                FanGamesToolStripMenuItem.DropDownItems.Add(ddit)

                ' Counted the same way as the subfolder files above, one per file.
                fangamecount = fangamecount + 1
            Next
        End If

        'Populates the textboxes with shortcut paths
        If My.Settings.filepath = CheckState.Checked Then
            ' The filepath setting holds a CheckState value, the same one loaded into chkFilePath
            ' below, and only Checked fills the boxes. Shortcuts sit straight in .\th\, named by
            ' game number, e.g. .\th\th06.lnk fills txtEoSD. A box is filled only when its
            ' shortcut exists; otherwise it keeps the text it already had.
            If System.IO.File.Exists(".\th\th06.lnk") Then txtEoSD.Text = GetTargetPath(".\th\th06.lnk")
            If System.IO.File.Exists(".\th\th07.lnk") Then txtPCB.Text = GetTargetPath(".\th\th07.lnk")
            If System.IO.File.Exists(".\th\th08.lnk") Then txtIN.Text = GetTargetPath(".\th\th08.lnk")
            If System.IO.File.Exists(".\th\th09.lnk") Then txtPoFV.Text = GetTargetPath(".\th\th09.lnk")
            If System.IO.File.Exists(".\th\th10.lnk") Then txtMoF.Text = GetTargetPath(".\th\th10.lnk")
            If System.IO.File.Exists(".\th\th11.lnk") Then txtSA.Text = GetTargetPath(".\th\th11.lnk")
            If System.IO.File.Exists(".\th\th12.lnk") Then txtUFO.Text = GetTargetPath(".\th\th12.lnk")
            If System.IO.File.Exists(".\th\th13.lnk") Then txtTD.Text = GetTargetPath(".\th\th13.lnk")
            If System.IO.File.Exists(".\th\th14.lnk") Then txtDDC.Text = GetTargetPath(".\th\th14.lnk")
            If System.IO.File.Exists(".\th\th15.lnk") Then txtLoLK.Text = GetTargetPath(".\th\th15.lnk")

            ' Same pattern for a second group of game numbers, each shortcut filling its own box.
            If System.IO.File.Exists(".\th\th075.lnk") Then txtIaMP.Text = GetTargetPath(".\th\th075.lnk")
            If System.IO.File.Exists(".\th\th105.lnk") Then txtSWR.Text = GetTargetPath(".\th\th105.lnk")
            If System.IO.File.Exists(".\th\th123.lnk") Then txtUNL.Text = GetTargetPath(".\th\th123.lnk")
            If System.IO.File.Exists(".\th\th135.lnk") Then txtHM.Text = GetTargetPath(".\th\th135.lnk")
            If System.IO.File.Exists(".\th\th145.lnk") Then txtULIL.Text = GetTargetPath(".\th\th145.lnk")

            ' Same pattern again; each box depends only on its own shortcut file.
            If System.IO.File.Exists(".\th\th095.lnk") Then txtStB.Text = GetTargetPath(".\th\th095.lnk")
            If System.IO.File.Exists(".\th\th125.lnk") Then txtDS.Text = GetTargetPath(".\th\th125.lnk")
            If System.IO.File.Exists(".\th\th128.lnk") Then txtGFW.Text = GetTargetPath(".\th\th128.lnk")
            If System.IO.File.Exists(".\th\th143.lnk") Then txtISC.Text = GetTargetPath(".\th\th143.lnk")

            ' The PC-98 box reads one combined shortcut, pc98.lnk, apart from the five numbered
            ' ones checked next.
            If System.IO.File.Exists(".\th\pc98.lnk") Then txtPC98.Text = GetTargetPath(".\th\pc98.lnk")

            ' These th01.lnk to th05.lnk shortcuts are files in .\th\, separate from the th01 to
            ' th05 folders made above. And does not short-circuit in Visual Basic, so all five
            ' File.Exists calls run each time; txtNPII is cleared only when all five are present,
            ' and one missing file leaves its text unchanged.
            If System.IO.File.Exists(".\th\th01.lnk") And _
                System.IO.File.Exists(".\th\th02.lnk") And _
                System.IO.File.Exists(".\th\th03.lnk") And _
                System.IO.File.Exists(".\th\th04.lnk") And _
                System.IO.File.Exists(".\th\th05.lnk") Then
                txtNPII.Text = ""
            End If
        End If

        'Assigns a tooltip for each textbox
        Tooltip.SetToolTip(txtEoSD, txtEoSD.Text)
        ' The tooltips are set after the shortcut block, so each one shows the resolved path when
        ' a shortcut was found, or the box's existing text otherwise, including when the file-path
        ' option is off. They are set once here from the text at this moment.
        Tooltip.SetToolTip(txtPCB, txtPCB.Text)
        Tooltip.SetToolTip(txtIN, txtIN.Text)
        Tooltip.SetToolTip(txtPoFV, txtPoFV.Text)
        Tooltip.SetToolTip(txtMoF, txtMoF.Text)
        Tooltip.SetToolTip(txtSA, txtSA.Text)
        Tooltip.SetToolTip(txtUFO, txtUFO.Text)
        Tooltip.SetToolTip(txtTD, txtTD.Text)
        Tooltip.SetToolTip(txtDDC, txtDDC.Text)
        Tooltip.SetToolTip(txtLoLK, txtLoLK.Text)
        Tooltip.SetToolTip(txtIaMP, txtIaMP.Text)
        Tooltip.SetToolTip(txtSWR, txtSWR.Text)
        Tooltip.SetToolTip(txtUNL, txtUNL.Text)
        Tooltip.SetToolTip(txtHM, txtHM.Text)
        Tooltip.SetToolTip(txtULIL, txtULIL.Text)
        Tooltip.SetToolTip(txtStB, txtStB.Text)
        Tooltip.SetToolTip(txtDS, txtDS.Text)
        Tooltip.SetToolTip(txtGFW, txtGFW.Text)
        Tooltip.SetToolTip(txtISC, txtISC.Text)
        Tooltip.SetToolTip(txtPC98, txtPC98.Text)

        'Translation code
        If My.Settings.lang = "" Then My.Settings.lang = "English"

        'Translates from English to Japanese
        If My.Settings.lang = "日本語" Then
            ' With Japanese chosen, English values stored for the image/text, theme and character
            ' options are replaced by their Japanese forms. Each If stands alone, so a value runs
            ' past every line of its group; no output equals a later input, so at most one line
            ' fires per setting. A value with no match, such as one already in Japanese, is left
            ' as it is.
            If My.Settings.imgtxt = "Images & text" Then My.Settings.imgtxt = "画像と文字"
            If My.Settings.imgtxt = "Images only" Then My.Settings.imgtxt = "画像だけ"
            If My.Settings.imgtxt = "Text only" Then My.Settings.imgtxt = "文字だけ"

            ' The theme strings follow the same rule: Light, Grey and Dark each map to one
            ' Japanese string, and any other value passes through.
            If My.Settings.theme = "Light" Then My.Settings.theme = "白い"
            If My.Settings.theme = "Grey" Then My.Settings.theme = "灰色"
            If My.Settings.theme = "Dark" Then My.Settings.theme = "黒い"

            If My.Settings.character = "None" Then My.Settings.character = "なし"
            If My.Settings.character = "Custom 1" Then My.Settings.character = "カスタム 1"
            If My.Settings.character = "Custom 2" Then My.Settings.character = "カスタム 2"
            If My.Settings.character = "Custom 3" Then My.Settings.character = "カスタム 3"

            'Touhou Characters
            If My.Settings.character = "Marisa Kirisame" Then My.Settings.character = "霧雨 魔理沙"
            ' A character name must match an input here exactly, spaces included, and the two
            ' Keine entries keep their A and B suffixes in both forms. For example, Reimu Hakurei
            ' becomes 博麗 霊夢.
            If My.Settings.character = "Reimu Hakurei" Then My.Settings.character = "博麗 霊夢"
            If My.Settings.character = "Sakuya Izayoi" Then My.Settings.character = "十六夜 昨夜"
            If My.Settings.character = "Youmu Konpaku" Then My.Settings.character = "魂魄 妖夢"
            If My.Settings.character = "Cirno" Then My.Settings.character = "チルノ"
            If My.Settings.character = "Sanae Kochiya" Then My.Settings.character = "東風谷 早苗"
            If My.Settings.character = "Rumia" Then My.Settings.character = "ルーミア"
            If My.Settings.character = "Daiyousei" Then My.Settings.character = "大妖精"
            If My.Settings.character = "Hong Meiling" Then My.Settings.character = "紅 美鈴"
            If My.Settings.character = "Koakuma" Then My.Settings.character = "小悪魔"
            If My.Settings.character = "Patchouli Knowledge" Then My.Settings.character = "パチュリー・ノーレッジ"
            If My.Settings.character = "Remilia Scarlet" Then My.Settings.character = "レミリア・スカーレット"
            If My.Settings.character = "Flandre Scarlet" Then My.Settings.character = "フランドール・スカーレット"
            If My.Settings.character = "Letty Whiterock" Then My.Settings.character = "レティ・ホワイトロック"
            If My.Settings.character = "Chen" Then My.Settings.character = "橙"
            If My.Settings.character = "Alice Margatroid" Then My.Settings.character = "アリス・マーガトロイド"
            If My.Settings.character = "Prismriver Sisters" Then My.Settings.character = "プリズムリバー三姉妹"
            If My.Settings.character = "Yuyuko Saigyouji" Then My.Settings.character = "西行寺 幽々子"
            If My.Settings.character = "Ran Yakumo" Then My.Settings.character = "八雲 藍"
            If My.Settings.character = "Yukari Yakumo" Then My.Settings.character = "八雲 紫"
            If My.Settings.character = "Suika Ibuki" Then My.Settings.character = "伊吹 萃香"
            If My.Settings.character = "Wriggle Nightbug" Then My.Settings.character = "リグル・ナイトバグ"
            If My.Settings.character = "Mystia Lorelei" Then My.Settings.character = "ミスティア・ローレライ"
            If My.Settings.character = "Keine Kamishirasawa A" Then My.Settings.character = "上白沢 慧音 A"
            If My.Settings.character = "Keine Kamishirasawa B" Then My.Settings.character = "上白沢 慧音 B"
            If My.Settings.character = "Tewi Inaba" Then My.Settings.character = "因幡 てゐ"
            If My.Settings.character = "Reisen Udongein Inaba" Then My.Settings.character = "鈴仙・優曇華院・イナバ"
            If My.Settings.character = "Eirin Yagokoro" Then My.Settings.character = "八意 永琳"
            If My.Settings.character = "Kaguya Houraisan" Then My.Settings.character = "蓬莱山 輝夜"
            If My.Settings.character = "Fujiwara no Mokou" Then My.Settings.character = "藤原 妹紅"
            If My.Settings.character = "Aya Shameimaru" Then My.Settings.character = "射命丸 文"
            If My.Settings.character = "Medicine Melancholy" Then My.Settings.character = "メディスン・メランコリー"
            If My.Settings.character = "Yuuka Kazami" Then My.Settings.character = "風見 幽香"
            If My.Settings.character = "Komachi Onozuka" Then My.Settings.character = "小野塚 小町"
            If My.Settings.character = "Eiki Shiki Yamaxanadu" Then My.Settings.character = "四季映姫・ヤマザナドゥ"
            If My.Settings.character = "Shizuha Aki" Then My.Settings.character = "秋 静葉"
            If My.Settings.character = "Minoriko Aki" Then My.Settings.character = "秋 穣子"
            If My.Settings.character = "Hina Kagiyama" Then My.Settings.character = "鍵山 雛"
            If My.Settings.character = "Nitori Kawashiro" Then My.Settings.character = "河城 にとり"
            If My.Settings.character = "Momiji Inubashiri" Then My.Settings.character = "犬走 椛"
            If My.Settings.character = "Kanako Yasaka" Then My.Settings.character = "八坂 神奈子"
            If My.Settings.character = "Suwako Moriya" Then My.Settings.character = "洩矢 諏訪子"
            If My.Settings.character = "Iku Nagae" Then My.Settings.character = "永江 衣玖"
            If My.Settings.character = "Tenshi Hinanawi" Then My.Settings.character = "比那名居 天子"
            If My.Settings.character = "Kisume" Then My.Settings.character = "キスメ"
            If My.Settings.character = "Yamame Kurodani" Then My.Settings.character = "黒谷 ヤマメ"
            If My.Settings.character = "Parsee Mizuhashi" Then My.Settings.character = "水橋 パルスィ"
            If My.Settings.character = "Yuugi Hoshiguma" Then My.Settings.character = "星熊 勇儀"
            If My.Settings.character = "Satori Komeiji" Then My.Settings.character = "古明地 さとり"
            If My.Settings.character = "Rin Kaenbyou" Then My.Settings.character = "火焔猫 燐"
            If My.Settings.character = "Utsuho Reiuji" Then My.Settings.character = "霊烏路 空"
            If My.Settings.character = "Koishi Komeiji" Then My.Settings.character = "古明地 こいし"
            If My.Settings.character = "Nazrin" Then My.Settings.character = "ナズーリン"
            If My.Settings.character = "Kogasa Tatara" Then My.Settings.character = "多々良 小傘"
            If My.Settings.character = "Ichirin Kumoi" Then My.Settings.character = "雲居 一輪"
            If My.Settings.character = "Minamitsu Murasa" Then My.Settings.character = "村沙 水蜜"
            If My.Settings.character = "Shou Toramaru" Then My.Settings.character = "虎丸 星"
            If My.Settings.character = "Byakuren Hijiri" Then My.Settings.character = "聖 白蓮"
            If My.Settings.character = "Nue Houjuu" Then My.Settings.character = "封獣 ぬえ"
            If My.Settings.character = "Hatate Himekaidou" Then My.Settings.character = "姫海棠 はたて"
            If My.Settings.character = "Kyouko Kasodani" Then My.Settings.character = "幽谷 響子"
            If My.Settings.character = "Yoshika Miyako" Then My.Settings.character = "宮古 芳香"
            If My.Settings.character = "Seiga Kaku" Then My.Settings.character = "霍 青娥"
            If My.Settings.character = "Soga no Tojiko" Then My.Settings.character = "蘇我 屠自古"
            If My.Settings.character = "Mononobe no Futo" Then My.Settings.character = "物部 布都"
            If My.Settings.character = "Toyosatomimi no Miko" Then My.Settings.character = "豊聡耳 神子"
            If My.Settings.character = "Mamizou Futatsuiwa" Then My.Settings.character = "二ッ岩 マミゾウ"
            If My.Settings.character = "Hata no Kokoro" Then My.Settings.character = "秦 こころ"
            If My.Settings.character = "Wakasagihime" Then My.Settings.character = "わかさぎ姫"
            If My.Settings.character = "Sekibanki" Then My.Settings.character = "赤蛮奇"
            If My.Settings.character = "Kagerou Imaizumi" Then My.Settings.character = "今泉 影狼"
            If My.Settings.character = "Benben Tsukumo" Then My.Settings.character = "九十九 弁々"
            If My.Settings.character = "Yatsuhashi Tsukumo" Then My.Settings.character = "九十九 八橋"
            If My.Settings.character = "Seija Kijin" Then My.Settings.character = "鬼人 正邪"
            If My.Settings.character = "Shinmyoumaru Sukuna" Then My.Settings.character = "少名 針妙丸"
            If My.Settings.character = "Raiko Horikawa" Then My.Settings.character = "堀川 雷鼓"
            If My.Settings.character = "Kasen Ibaraki" Then My.Settings.character = "茨木 華扇"
            If My.Settings.character = "Seiran" Then My.Settings.character = "清蘭"
            If My.Settings.character = "Ringo" Then My.Settings.character = "鈴湖"
            If My.Settings.character = "Doremy Sweet" Then My.Settings.character = "ドレミー・スイート"

        End If

        'Translates from Japanese to English
        If My.Settings.lang = "English" Then
            ' An empty lang was turned into English just above, so a first run takes this branch.
            ' This group is the reverse of the Japanese one, pair for pair, so a value switched
            ' earlier comes back to its English form, e.g. 画像だけ returns to Images only. A lang
            ' that is neither English nor 日本語 runs neither group and leaves the values untouched.
            If My.Settings.imgtxt = "画像と文字" Then My.Settings.imgtxt = "Images & text"
            If My.Settings.imgtxt = "画像だけ" Then My.Settings.imgtxt = "Images only"
            If My.Settings.imgtxt = "文字だけ" Then My.Settings.imgtxt = "Text only"

            If My.Settings.theme = "白い" Then My.Settings.theme = "Light"
            If My.Settings.theme = "灰色" Then My.Settings.theme = "Grey"
            If My.Settings.theme = "黒い" Then My.Settings.theme = "Dark"

            If My.Settings.character = "なし" Then My.Settings.character = "None"
            If My.Settings.character = "カスタム 1" Then My.Settings.character = "Custom 1"
            If My.Settings.character = "カスタム 2" Then My.Settings.character = "Custom 2"
            If My.Settings.character = "カスタム 3" Then My.Settings.character = "Custom 3"

            'Touhou Characters
            If My.Settings.character = "霧雨 魔理沙" Then My.Settings.character = "Marisa Kirisame"
            ' A new character has to be added to both groups with the same pair of strings, or
            ' switching language leaves that character's stored value in the other language.
            If My.Settings.character = "博麗 霊夢" Then My.Settings.character = "Reimu Hakurei"
            If My.Settings.character = "十六夜 昨夜" Then My.Settings.character = "Sakuya Izayoi"
            If My.Settings.character = "魂魄 妖夢" Then My.Settings.character = "Youmu Konpaku"
            If My.Settings.character = "チルノ" Then My.Settings.character = "Cirno"
            If My.Settings.character = "東風谷 早苗" Then My.Settings.character = "Sanae Kochiya"
            If My.Settings.character = "ルーミア" Then My.Settings.character = "Rumia"
            If My.Settings.character = "大妖精" Then My.Settings.character = "Daiyousei"
            If My.Settings.character = "紅 美鈴" Then My.Settings.character = "Hong Meiling"
            If My.Settings.character = "小悪魔" Then My.Settings.character = "Koakuma"
            If My.Settings.character = "パチュリー・ノーレッジ" Then My.Settings.character = "Patchouli Knowledge"
            If My.Settings.character = "レミリア・スカーレット" Then My.Settings.character = "Remilia Scarlet"
            If My.Settings.character = "フランドール・スカーレット" Then My.Settings.character = "Flandre Scarlet"
            If My.Settings.character = "レティ・ホワイトロック" Then My.Settings.character = "Letty Whiterock"
            If My.Settings.character = "橙" Then My.Settings.character = "Chen"
            If My.Settings.character = "アリス・マーガトロイド" Then My.Settings.character = "Alice Margatroid"
            If My.Settings.character = "プリズムリバー三姉妹" Then My.Settings.character = "Prismriver Sisters"
            If My.Settings.character = "西行寺 幽々子" Then My.Settings.character = "Yuyuko Saigyouji"
            If My.Settings.character = "八雲 藍" Then My.Settings.character = "Ran Yakumo"
            If My.Settings.character = "八雲 紫" Then My.Settings.character = "Yukari Yakumo"
            If My.Settings.character = "伊吹 萃香" Then My.Settings.character = "Suika Ibuki"
            If My.Settings.character = "リグル・ナイトバグ" Then My.Settings.character = "Wriggle Nightbug"
            If My.Settings.character = "ミスティア・ローレライ" Then My.Settings.character = "Mystia Lorelei"
            If My.Settings.character = "上白沢 慧音 A" Then My.Settings.character = "Keine Kamishirasawa A"
            If My.Settings.character = "上白沢 慧音 B" Then My.Settings.character = "Keine Kamishirasawa B"
            If My.Settings.character = "因幡 てゐ" Then My.Settings.character = "Tewi Inaba"
            If My.Settings.character = "鈴仙・優曇華院・イナバ" Then My.Settings.character = "Reisen Udongein Inaba"
            If My.Settings.character = "八意 永琳" Then My.Settings.character = "Eirin Yagokoro"
            If My.Settings.character = "蓬莱山 輝夜" Then My.Settings.character = "Kaguya Houraisan"
            If My.Settings.character = "藤原 妹紅" Then My.Settings.character = "Fujiwara no Mokou"
            If My.Settings.character = "射命丸 文" Then My.Settings.character = "Aya Shameimaru"
            If My.Settings.character = "メディスン・メランコリー" Then My.Settings.character = "Medicine Melancholy"
            If My.Settings.character = "風見 幽香" Then My.Settings.character = "Yuuka Kazami"
            If My.Settings.character = "小野塚 小町" Then My.Settings.character = "Komachi Onozuka"
            If My.Settings.character = "四季映姫・ヤマザナドゥ" Then My.Settings.character = "Eiki Shiki Yamaxanadu"
            If My.Settings.character = "秋 静葉" Then My.Settings.character = "Shizuha Aki"
            If My.Settings.character = "秋 穣子" Then My.Settings.character = "Minoriko Aki"
            If My.Settings.character = "鍵山 雛" Then My.Settings.character = "Hina Kagiyama"
            If My.Settings.character = "河城 にとり" Then My.Settings.character = "Nitori Kawashiro"
            If My.Settings.character = "犬走 椛" Then My.Settings.character = "Momiji Inubashiri"
            If My.Settings.character = "八坂 神奈子" Then My.Settings.character = "Kanako Yasaka"
            If My.Settings.character = "洩矢 諏訪子" Then My.Settings.character = "Suwako Moriya"
            If My.Settings.character = "永江 衣玖" Then My.Settings.character = "Iku Nagae"
            If My.Settings.character = "比那名居 天子" Then My.Settings.character = "Tenshi Hinanawi"
            If My.Settings.character = "キスメ" Then My.Settings.character = "Kisume"
            If My.Settings.character = "黒谷 ヤマメ" Then My.Settings.character = "Yamame Kurodani"
            If My.Settings.character = "水橋 パルスィ" Then My.Settings.character = "Parsee Mizuhashi"
            If My.Settings.character = "星熊 勇儀" Then My.Settings.character = "Yuugi Hoshiguma"
            If My.Settings.character = "古明地 さとり" Then My.Settings.character = "Satori Komeiji"
            If My.Settings.character = "火焔猫 燐" Then My.Settings.character = "Rin Kaenbyou"
            If My.Settings.character = "霊烏路 空" Then My.Settings.character = "Utsuho Reiuji"
            If My.Settings.character = "古明地 こいし" Then My.Settings.character = "Koishi Komeiji"
            If My.Settings.character = "ナズーリン" Then My.Settings.character = "Nazrin"
            If My.Settings.character = "多々良 小傘" Then My.Settings.character = "Kogasa Tatara"
            If My.Settings.character = "雲居 一輪" Then My.Settings.character = "Ichirin Kumoi"
            If My.Settings.character = "村沙 水蜜" Then My.Settings.character = "Minamitsu Murasa"
            If My.Settings.character = "虎丸 星" Then My.Settings.character = "Shou Toramaru"
            If My.Settings.character = "聖 白蓮" Then My.Settings.character = "Byakuren Hijiri"
            If My.Settings.character = "封獣 ぬえ" Then My.Settings.character = "Nue Houjuu"
            If My.Settings.character = "姫海棠 はたて" Then My.Settings.character = "Hatate Himekaidou"
            If My.Settings.character = "幽谷 響子" Then My.Settings.character = "Kyouko Kasodani"
            If My.Settings.character = "宮古 芳香" Then My.Settings.character = "Yoshika Miyako"
            If My.Settings.character = "霍 青娥" Then My.Settings.character = "Seiga Kaku"
            If My.Settings.character = "蘇我 屠自古" Then My.Settings.character = "Soga no Tojiko"
            If My.Settings.character = "物部 布都" Then My.Settings.character = "Mononobe no Futo"
            If My.Settings.character = "豊聡耳 神子" Then My.Settings.character = "Toyosatomimi no Miko"
            If My.Settings.character = "二ッ岩 マミゾウ" Then My.Settings.character = "Mamizou Futatsuiwa"
            If My.Settings.character = "秦 こころ" Then My.Settings.character = "Hata no Kokoro"
            If My.Settings.character = "わかさぎ姫" Then My.Settings.character = "Wakasagihime"
            If My.Settings.character = "赤蛮奇" Then My.Settings.character = "Sekibanki"
            If My.Settings.character = "今泉 影狼" Then My.Settings.character = "Kagerou Imaizumi"
            If My.Settings.character = "九十九 弁々" Then My.Settings.character = "Benben Tsukumo"
            If My.Settings.character = "九十九 八橋" Then My.Settings.character = "Yatsuhashi Tsukumo"
            If My.Settings.character = "鬼人 正邪" Then My.Settings.character = "Seija Kijin"
            If My.Settings.character = "少名 針妙丸" Then My.Settings.character = "Shinmyoumaru Sukuna"
            If My.Settings.character = "堀川 雷鼓" Then My.Settings.character = "Raiko Horikawa"
            If My.Settings.character = "茨木 華扇" Then My.Settings.character = "Kasen Ibaraki"
            If My.Settings.character = "清蘭" Then My.Settings.character = "Seiran"
            If My.Settings.character = "鈴湖" Then My.Settings.character = "Ringo"
            If My.Settings.character = "ドレミー・スイート" Then My.Settings.character = "Doremy Sweet"

        End If

        'Loads the saved option values into the controls
        cmbImgTxt.SelectedItem = My.Settings.imgtxt
        ' This runs after the translation so each stored string can match an entry in the combo
        ' box's list when it is assigned as SelectedItem. The check boxes take settings that hold
        ' CheckState values directly, with no conversion.
        cmbLang.SelectedItem = My.Settings.lang
        chkAutoClose.CheckState = My.Settings.autoclose
        cmbTheme.SelectedItem = My.Settings.theme
        cmbChar.SelectedItem = My.Settings.character
        chkUpdateCheck.CheckState = My.Settings.updatecheck
        chkFilePath.CheckState = My.Settings.filepath
        chkGreyOut.CheckState = My.Settings.grey
        chkCstmImg.CheckState = My.Settings.cstmimg
        chkTray.CheckState = My.Settings.tray
        chkAlwaysTray.CheckState = My.Settings.alwaystray
        chkHRtP.CheckState = My.Settings.hrtp
        chkSoEW.CheckState = My.Settings.soew
        chkPoDD.CheckState = My.Settings.podd
        chkLLS.CheckState = My.Settings.lls
        chkMS.CheckState = My.Settings.ms
        chkEoSD.CheckState = My.Settings.eosd
        chkPCB.CheckState = My.Settings.pcb
        ' The setting is spelled _in with a leading underscore because In is a reserved word in
        ' Visual Basic.
        chkIN.CheckState = My.Settings._in
        chkPoFV.CheckState = My.Settings.pofv
        chkMoF.CheckState = My.Settings.mof
        chkSA.CheckState = My.Settings.sa
        chkUFO.CheckState = My.Settings.ufo
        chkTD.CheckState = My.Settings.td
        chkDDC.CheckState = My.Settings.ddc
        chkLoLK.CheckState = My.Settings.lolk
        chkIaMP.CheckState = My.Settings.iamp
        chkSWR.CheckState = My.Settings.swr
        chkSoku.CheckState = My.Settings.soku
        chkHM.CheckState = My.Settings.hm
        chkULIL.CheckState = My.Settings.ulil
        chkStB.CheckState = My.Settings.stb
        chkDS.CheckState = My.Settings.ds
        chkGFW.CheckState = My.Settings.gfw
        chkISC.CheckState = My.Settings.isc
    End Sub

End Class
End Namespace
