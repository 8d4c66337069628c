' Reacts to a change in the character combo box by painting a matching PNG from the th\char folder
' as the background of every page in TabControl1, then stores the choice in user settings. Each
' selection is tested by a separate If that accepts either the English or the Japanese label, so
' one handler serves both interface languages. None clears the backgrounds. The three custom slots
' and Utsuho load only when their file is present, and the other named entries load their file
' directly. The fifteen game check boxes also get a text colour: white for Utsuho, otherwise one
' taken from My.Settings.theme. The handler ends by writing the selection to My.Settings.character
' and saving it.
Imports System.IO

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WinForms raises SelectedIndexChanged when code sets SelectedIndex or SelectedItem as well as
    ''' when the user picks an item. Putting a saved character into the combo box therefore also
    ''' repaints the pages and saves the setting again. The tests are separate If blocks rather than
    ''' an ElseIf chain, so every block is evaluated on each call. Because all labels differ, at
    ''' most one image block can match. A label that matches no block leaves the existing
    ''' backgrounds untouched.
    ''' </summary>
    Private Sub cmbChar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbChar.SelectedIndexChanged
        ' The comparison is exact string equality against the combo item, so each label here must
        ' equal the item text character for character, including inner spaces. The second label in
        ' each pair is the Japanese form of the same entry. Choosing None takes the image off each
        ' page instead of leaving the previous character showing.
        If cmbChar.SelectedItem = "None" Or cmbChar.SelectedItem = "なし" Then
            ' TabPages is enumerated when the handler runs, so every page the control has at that
            ' moment is covered. A page added later gets no background until the selection changes
            ' again.
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = Nothing
            Next
        End If
        ' The custom slots read files the user supplies, so their presence is checked first.
        ' File.Exists resolves the relative path against the process's current directory, not
        ' necessarily the folder that holds the executable.
        If cmbChar.SelectedItem = "Custom 1" Or cmbChar.SelectedItem = "カスタム 1" Then
            If File.Exists(".\th\char\custom1.png") Then
                For Each page As TabPage In TabControl1.TabPages
                    ' New Bitmap sits inside the loop, so the file is read and decoded once per
                    ' page and each TabPage gets its own Bitmap. With four pages, custom1.png is
                    ' read four times and four Bitmaps exist. The bytes pass through a
                    ' MemoryStream, so each Bitmap is built over an in-memory copy and not over
                    ' the file path.
                    page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\custom1.png")))
                Next
            Else
                ' When the slot's file is absent the pages are cleared. Switching from a character
                ' to an empty slot therefore shows no picture instead of keeping the old one.
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = Nothing
                Next
            End If
        End If
        ' Same pattern as the first custom slot, using custom2.png: load it into every page when
        ' present, otherwise clear every page.
        If cmbChar.SelectedItem = "Custom 2" Or cmbChar.SelectedItem = "カスタム 2" Then
            If File.Exists(".\th\char\custom2.png") Then
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\custom2.png")))
                Next
            Else
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = Nothing
                Next
            End If
        End If
        ' The three custom blocks differ only in their labels and file name. A further slot means
        ' copying one block and giving it a new pair of labels, and the match can only succeed if
        ' cmbChar offers that exact text.
        If cmbChar.SelectedItem = "Custom 3" Or cmbChar.SelectedItem = "カスタム 3" Then
            If File.Exists(".\th\char\custom3.png") Then
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\custom3.png")))
                Next
            Else
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = Nothing
                Next
            End If
        End If
        ' From here on, each named entry maps to a fixed file thl_<name>.png in the same folder.
        ' The file name usually follows the given name, for example Marisa Kirisame becomes
        ' thl_marisa.png.
        If cmbChar.SelectedItem = "Marisa Kirisame" Or cmbChar.SelectedItem = "霧雨 魔理沙" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_marisa.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Reimu Hakurei" Or cmbChar.SelectedItem = "博麗 霊夢" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_reimu.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Sakuya Izayoi" Or cmbChar.SelectedItem = "十六夜 昨夜" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_sakuya.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Youmu Konpaku" Or cmbChar.SelectedItem = "魂魄 妖夢" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_youmu.png")))
            Next
        End If
        ' A single-word label maps straight to its lowercase file name, so Cirno becomes
        ' thl_cirno.png.
        If cmbChar.SelectedItem = "Cirno" Or cmbChar.SelectedItem = "チルノ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_cirno.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Sanae Kochiya" Or cmbChar.SelectedItem = "東風谷 早苗" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_sanae.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Rumia" Or cmbChar.SelectedItem = "ルーミア" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_rumia.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Daiyousei" Or cmbChar.SelectedItem = "大妖精" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_daiyousei.png")))
            Next
        End If
        ' Hong Meiling maps to thl_meiling.png, taken from the second word of the label. Check the
        ' existing file names before renaming images, because they do not always follow the first
        ' word.
        If cmbChar.SelectedItem = "Hong Meiling" Or cmbChar.SelectedItem = "紅 美鈴" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_meiling.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Koakuma" Or cmbChar.SelectedItem = "小悪魔" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_koakuma.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Patchouli Knowledge" Or cmbChar.SelectedItem = "パチュリー・ノーレッジ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_patchouli.png")))
            Next
        End If
        ' Remilia and Flandre share a family name, so their files are told apart by given name:
        ' thl_remilia.png and thl_flandre.png.
        If cmbChar.SelectedItem = "Remilia Scarlet" Or cmbChar.SelectedItem = "レミリア・スカーレット" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_remilia.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Flandre Scarlet" Or cmbChar.SelectedItem = "フランドール・スカーレット" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_flandre.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Letty Whiterock" Or cmbChar.SelectedItem = "レティ・ホワイトロック" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_letty.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Chen" Or cmbChar.SelectedItem = "橙" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_chen.png")))
            Next
        End If

        If cmbChar.SelectedItem = "Alice Margatroid" Or cmbChar.SelectedItem = "アリス・マーガトロイド" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_alice.png")))
            Next
        End If
        ' One entry and one image, thl_prismriver.png, cover all three sisters together.
        If cmbChar.SelectedItem = "Prismriver Sisters" Or cmbChar.SelectedItem = "プリズムリバー三姉妹" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_prismriver.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yuyuko Saigyouji" Or cmbChar.SelectedItem = "西行寺 幽々子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yuyuko.png")))
            Next
        End If
        ' Ran and Yukari share a family name, so the given name keeps their files apart:
        ' thl_ran.png and thl_yukari.png.
        If cmbChar.SelectedItem = "Ran Yakumo" Or cmbChar.SelectedItem = "八雲 藍" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_ran.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yukari Yakumo" Or cmbChar.SelectedItem = "八雲 紫" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yukari.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Suika Ibuki" Or cmbChar.SelectedItem = "伊吹 萃香" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_suika.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Wriggle Nightbug" Or cmbChar.SelectedItem = "リグル・ナイトバグ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_wriggle.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Mystia Lorelei" Or cmbChar.SelectedItem = "ミスティア・ローレライ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_mystia.png")))
            Next
        End If
        ' Keine has two entries, A and B, each with its own file (thl_keinea.png and
        ' thl_keineb.png). Both the English and the Japanese labels end in the same letter suffix,
        ' and the suffix must match exactly for the right image to load.
        If cmbChar.SelectedItem = "Keine Kamishirasawa A" Or cmbChar.SelectedItem = "上白沢 慧音 A" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_keinea.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Keine Kamishirasawa B" Or cmbChar.SelectedItem = "上白沢 慧音 B" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_keineb.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Tewi Inaba" Or cmbChar.SelectedItem = "因幡 てゐ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_tewi.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Reisen Udongein Inaba" Or cmbChar.SelectedItem = "鈴仙・優曇華院・イナバ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_reisen.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Eirin Yagokoro" Or cmbChar.SelectedItem = "八意 永琳" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_eirin.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kaguya Houraisan" Or cmbChar.SelectedItem = "蓬莱山 輝夜" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kaguya.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Fujiwara no Mokou" Or cmbChar.SelectedItem = "藤原 妹紅" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_mokou.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Aya Shameimaru" Or cmbChar.SelectedItem = "射命丸 文" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_aya.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Medicine Melancholy" Or cmbChar.SelectedItem = "メディスン・メランコリー" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_medicine.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yuuka Kazami" Or cmbChar.SelectedItem = "風見 幽香" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yuuka.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Komachi Onozuka" Or cmbChar.SelectedItem = "小野塚 小町" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_komachi.png")))
            Next
        End If
        ' This file takes the last part of the label, thl_yamaxanadu.png, not the first word as
        ' most entries do.
        If cmbChar.SelectedItem = "Eiki Shiki Yamaxanadu" Or cmbChar.SelectedItem = "四季映姫・ヤマザナドゥ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yamaxanadu.png")))
            Next
        End If
        ' The two Aki entries are told apart by given name: thl_shizuha.png here and
        ' thl_minoriko.png below.
        If cmbChar.SelectedItem = "Shizuha Aki" Or cmbChar.SelectedItem = "秋 静葉" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_shizuha.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Minoriko Aki" Or cmbChar.SelectedItem = "秋 穣子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_minoriko.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Hina Kagiyama" Or cmbChar.SelectedItem = "鍵山 雛" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_hina.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Nitori Kawashiro" Or cmbChar.SelectedItem = "河城 にとり" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_nitori.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Momiji Inubashiri" Or cmbChar.SelectedItem = "犬走 椛" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_momiji.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kanako Yasaka" Or cmbChar.SelectedItem = "八坂 神奈子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kanako.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Suwako Moriya" Or cmbChar.SelectedItem = "洩矢 諏訪子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_suwako.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Iku Nagae" Or cmbChar.SelectedItem = "永江 衣玖" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_iku.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Tenshi Hinanawi" Or cmbChar.SelectedItem = "比那名居 天子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_tenshi.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kisume" Or cmbChar.SelectedItem = "キスメ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kisume.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yamame Kurodani" Or cmbChar.SelectedItem = "黒谷 ヤマメ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yamame.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Parsee Mizuhashi" Or cmbChar.SelectedItem = "水橋 パルスィ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_parsee.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yuugi Hoshiguma" Or cmbChar.SelectedItem = "星熊 勇儀" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yuugi.png")))
            Next
        End If
        ' Satori and Koishi Komeiji use their given names, thl_satori.png here and thl_koishi.png
        ' further down.
        If cmbChar.SelectedItem = "Satori Komeiji" Or cmbChar.SelectedItem = "古明地 さとり" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_satori.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Rin Kaenbyou" Or cmbChar.SelectedItem = "火焔猫 燐" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_rin.png")))
            Next
        End If
        ' Utsuho is the only named entry whose file is checked before loading. This block has no
        ' Else, so a missing file leaves the pages with whatever background they already had
        ' instead of clearing them.
        If cmbChar.SelectedItem = "Utsuho Reiuji" Or cmbChar.SelectedItem = "霊烏路 空" Then
            If File.Exists(".\th\char\thl_utsuho.png") Then
                For Each page As TabPage In TabControl1.TabPages
                    page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_utsuho.png")))
                Next
            End If
            ' White text is set for this entry whatever the theme. These fifteen check boxes are
            ' the same set that gets black or transparent text below. A new game check box must be
            ' added to all three lists for its colour to follow the selection.
            chkSoEW.ForeColor = Color.White
            chkMS.ForeColor = Color.White
            chkPCB.ForeColor = Color.White
            chkMoF.ForeColor = Color.White
            chkTD.ForeColor = Color.White
            chkSWR.ForeColor = Color.White
            chkPoDD.ForeColor = Color.White
            chkIN.ForeColor = Color.White
            chkSA.ForeColor = Color.White
            chkDDC.ForeColor = Color.White
            chkLoLK.ForeColor = Color.White
            chkSoku.ForeColor = Color.White
            chkGFW.ForeColor = Color.White
            chkULIL.ForeColor = Color.White
            chkDS.ForeColor = Color.White
        End If
        ' Every other selection, including None and labels that match no block, takes its colour
        ' from the theme setting. This runs on every such selection, not only when leaving Utsuho.
        ' Changing the theme and then picking any character therefore reapplies the theme colour.
        If Not (cmbChar.SelectedItem = "Utsuho Reiuji" Or cmbChar.SelectedItem = "霊烏路 空") Then
            ' Light and Grey both give black text, and each theme is accepted under its English or
            ' Japanese name. A theme value that is none of these and not Dark falls through both
            ' branches and leaves the colours unchanged. For example, the text stays white after
            ' switching away from Utsuho.
            If My.Settings.theme = "Light" Or My.Settings.theme = "白い" Or My.Settings.theme = "Grey" Or My.Settings.theme = "灰色" Then
                chkSoEW.ForeColor = Color.Black
                chkMS.ForeColor = Color.Black
                chkPCB.ForeColor = Color.Black
                chkMoF.ForeColor = Color.Black
                chkTD.ForeColor = Color.Black
                chkSWR.ForeColor = Color.Black
                chkPoDD.ForeColor = Color.Black
                chkIN.ForeColor = Color.Black
                chkSA.ForeColor = Color.Black
                chkDDC.ForeColor = Color.Black
                chkLoLK.ForeColor = Color.Black
                chkSoku.ForeColor = Color.Black
                chkGFW.ForeColor = Color.Black
                chkULIL.ForeColor = Color.Black
                chkDS.ForeColor = Color.Black
            ElseIf My.Settings.theme = "Dark" Or My.Settings.theme = "黒い" Then
                chkSoEW.ForeColor = Color.Transparent
                chkMS.ForeColor = Color.Transparent
                chkPCB.ForeColor = Color.Transparent
                chkMoF.ForeColor = Color.Transparent
                chkTD.ForeColor = Color.Transparent
                chkSWR.ForeColor = Color.Transparent
                chkPoDD.ForeColor = Color.Transparent
                chkIN.ForeColor = Color.Transparent
                chkSA.ForeColor = Color.Transparent
                chkDDC.ForeColor = Color.Transparent
                chkLoLK.ForeColor = Color.Transparent
                chkSoku.ForeColor = Color.Transparent
                chkGFW.ForeColor = Color.Transparent
                chkULIL.ForeColor = Color.Transparent
                chkDS.ForeColor = Color.Transparent
            End If
        End If
        ' The image blocks resume after the colour step. Their position does not matter, because
        ' only one label can match and the colour step checks nothing but Utsuho.
        If cmbChar.SelectedItem = "Koishi Komeiji" Or cmbChar.SelectedItem = "古明地 こいし" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_koishi.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Nazrin" Or cmbChar.SelectedItem = "ナズーリン" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_nazrin.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kogasa Tatara" Or cmbChar.SelectedItem = "多々良 小傘" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kogasa.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Ichirin Kumoi" Or cmbChar.SelectedItem = "雲居 一輪" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_ichirin.png")))
            Next
        End If
        ' The label puts the given name first, but the file uses the family name, thl_murasa.png.
        If cmbChar.SelectedItem = "Minamitsu Murasa" Or cmbChar.SelectedItem = "村沙 水蜜" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_murasa.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Shou Toramaru" Or cmbChar.SelectedItem = "虎丸 星" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_shou.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Byakuren Hijiri" Or cmbChar.SelectedItem = "聖 白蓮" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_byakuren.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Nue Houjuu" Or cmbChar.SelectedItem = "封獣 ぬえ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_nue.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Hatate Himekaidou" Or cmbChar.SelectedItem = "姫海棠 はたて" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_hatate.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kyouko Kasodani" Or cmbChar.SelectedItem = "幽谷 響子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kyouko.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yoshika Miyako" Or cmbChar.SelectedItem = "宮古 芳香" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yoshika.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Seiga Kaku" Or cmbChar.SelectedItem = "霍 青娥" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_seiga.png")))
            Next
        End If
        ' Labels with the particle "no" map to their final word: thl_tojiko.png, thl_futo.png,
        ' thl_miko.png and, below, thl_kokoro.png.
        If cmbChar.SelectedItem = "Soga no Tojiko" Or cmbChar.SelectedItem = "蘇我 屠自古" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_tojiko.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Mononobe no Futo" Or cmbChar.SelectedItem = "物部 布都" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_futo.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Toyosatomimi no Miko" Or cmbChar.SelectedItem = "豊聡耳 神子" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_miko.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Mamizou Futatsuiwa" Or cmbChar.SelectedItem = "二ッ岩 マミゾウ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_mamizou.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Hata no Kokoro" Or cmbChar.SelectedItem = "秦 こころ" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kokoro.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Wakasagihime" Or cmbChar.SelectedItem = "わかさぎ姫" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_wakasagihime.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Sekibanki" Or cmbChar.SelectedItem = "赤蛮奇" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_sekibanki.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kagerou Imaizumi" Or cmbChar.SelectedItem = "今泉 影狼" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kagerou.png")))
            Next
        End If
        ' The two Tsukumo entries are told apart by given name: thl_benben.png and
        ' thl_yatsuhashi.png.
        If cmbChar.SelectedItem = "Benben Tsukumo" Or cmbChar.SelectedItem = "九十九 弁々" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_benben.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Yatsuhashi Tsukumo" Or cmbChar.SelectedItem = "九十九 八橋" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_yatsuhashi.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Seija Kijin" Or cmbChar.SelectedItem = "鬼人 正邪" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_seija.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Shinmyoumaru Sukuna" Or cmbChar.SelectedItem = "少名 針妙丸" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_shinmyoumaru.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Raiko Horikawa" Or cmbChar.SelectedItem = "堀川 雷鼓" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_raiko.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Kasen Ibaraki" Or cmbChar.SelectedItem = "茨木 華扇" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_kasen.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Seiran" Or cmbChar.SelectedItem = "清蘭" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_seiran.png")))
            Next
        End If
        If cmbChar.SelectedItem = "Ringo" Or cmbChar.SelectedItem = "鈴湖" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_ringo.png")))
            Next
        End If
        ' This is the last image block. A new entry is a copy of any block with its two labels and
        ' its file name, placed anywhere before the settings write below.
        If cmbChar.SelectedItem = "Doremy Sweet" Or cmbChar.SelectedItem = "ドレミー・スイート" Then
            For Each page As TabPage In TabControl1.TabPages
                page.BackgroundImage = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_doremy.png")))
            Next
        End If

        ' This runs for every selection, matched or not, so the stored value always equals the
        ' combo box's current item. The item Object is assigned to the string setting.
        My.Settings.character = cmbChar.SelectedItem
        ' Saving right after each change writes the user settings to disk at once, so the choice
        ' outlasts this session without any separate save step.
        My.Settings.Save()
    End Sub

End Class
End Namespace
