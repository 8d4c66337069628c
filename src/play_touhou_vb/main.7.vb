' Restyles the launcher's game buttons whenever the display-mode combo box changes, in one of
' three modes: images with captions, images only, or captions only. Each mode's branch accepts
' either its English or its Japanese label, and captions come from the lang setting. In
' image-and-caption mode a checked grey setting swaps in the alternate "g" image for any game
' whose shortcut file is missing from the th folder. The other settings read are theme, for
' caption colour in text-only mode, and imgtxt, where the chosen label is saved after the buttons
' are restyled.
Imports System.IO
Imports Microsoft.Win32


Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WinForms raises SelectedIndexChanged both for user picks and when code sets the selection.
    ''' Either way this handler restyles the buttons and then saves the setting. The three mode
    ''' checks below are separate If blocks, not ElseIf. An item that matches none of the six labels
    ''' leaves every button as it was, but it is still written to imgtxt at the end.
    ''' </summary>
    Private Sub cmbImgTxt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbImgTxt.SelectedIndexChanged
        ' Both labels of a mode lead to the same branch, so the combo box can hold either
        ' language's items. A new mode label must be added to this test in both languages, or that
        ' mode will never match.
        If cmbImgTxt.SelectedItem = "Images & text" or cmbImgTxt.SelectedItem="画像と文字" Then
            ' Only the exact values "English" and "日本語" produce captions. Any other lang value
            ' leaves each button's caption as it already was, while the images and alignment below
            ' are still applied. The runs of spaces in some titles are part of this branch only;
            ' the text-only branch uses the same titles without them.
            If My.Settings.lang = "English" Then
                btnPC98.Text = "Random"
                btnHRtP.Text = "Highly Responsive           to Prayers"
                btnSoEW.Text = "Story of Eastern Wonderland"
                btnPoDD.Text = "Phantasmagoria             of Dim. Dream"
                btnLLS.Text = "Lotus Land                Story" 
                btnMS.Text = "Mystic Square"
                btnEoSD.Text = "Embodiment of           Scarlet Devil"
                btnPCB.Text = "Perfect Cherry           Blossom"
                btnIN.Text = "Imperishable                Night"
                btnPoFV.Text = "Phantasmagoria             of Flower View"
                btnMoF.Text = "Mountain of Faith"
                btnSA.Text = "Subterranean           Animism"
                btnUFO.Text = "Undefined           Fantastic Object"
                btnTD.Text = "Ten Desires"
                btnDDC.Text = "Double Dealing Character"
                btnLoLK.Text = "Legacy of Lunatic Kingdom"
                btnIaMP.Text = "Immaterial and Missing Power"
                btnSWR.Text = "Scarlet Weather Rhapsody"
                btnUNL.Text = "Hisoutensoku"
                btnHM.Text = "Hopeless Masquerade"
                btnULIL.Text = "Urban Legend in Limbo"
                btnStB.Text = "Shoot the Bullet"
                btnDS.Text = "Double Spoiler"
                btnGFW.Text = "Great Fairy                     Wars"
                btnISC.Text = "Impossible Spell           Card"
            End If
            ' The two language tests cannot both be true, so at most one caption set is applied.
            ' Keep the two lists in step: each button assigned here also needs a caption in the
            ' English block above.
            If My.Settings.lang = "日本語" Then
                btnPC98.Text = "ランダム"
                btnHRtP.Text = "東方靈異伝"
                btnSoEW.Text = "東方封魔録"
                btnPoDD.Text = "東方夢時空"
                btnLLS.Text = "東方幻想郷" 
                btnMS.Text = "東方怪綺談"
                btnEoSD.Text = "東方紅魔郷"
                btnPCB.Text = "東方妖々夢"
                btnIN.Text = "東方永夜抄"
                btnPoFV.Text = "東方花映塚"
                btnMoF.Text = "東方風神録"
                btnSA.Text = "東方地霊殿"
                btnUFO.Text = "東方星蓮船"
                btnTD.Text = "東方神霊廟"
                btnDDC.Text = "東方輝針城"
                btnLoLK.Text = "東方紺珠伝"
                btnIaMP.text = "東方萃夢想"
                btnSWR.Text = "東方緋想天"
                btnUNL.Text = "東方非想天則"
                btnHM.Text = "東方心綺楼"
                btnULIL.Text = "東方深秘録"
                btnStB.Text = "東方文花帖"
                btnDS.Text = "ダブルスポイラー"
                btnGFW.Text = "妖精大戦争 〜 東方三月精"
                btnISC.Text = "弾幕アマノジャク"
            End If
            ' The normal image for every button is set before the grey pass below, so the grey
            ' pass can override it. ForeColor is chosen per button to stand out on that image:
            ' black for HRtP and LLS, white for the other buttons assigned here. MiddleLeft
            ' alignment places the caption at the left edge of the button.
            btnPC98.BackgroundImage = My.Resources.Resources.random
            btnPC98.ForeColor = Color.White
            btnPC98.TextAlign = ContentAlignment.MiddleLeft
            btnHRtP.BackgroundImage = My.Resources.Resources.hrtp
            btnHRtP.ForeColor = Color.Black
            btnHRtP.TextAlign = ContentAlignment.MiddleLeft
            btnSoEW.BackgroundImage = My.Resources.Resources.soew
            btnSoEW.ForeColor = Color.White
            btnSoEW.TextAlign = ContentAlignment.MiddleLeft
            btnPoDD.BackgroundImage = My.Resources.Resources.podd
            btnPoDD.ForeColor = Color.White
            btnPoDD.TextAlign = ContentAlignment.MiddleLeft
            btnLLS.BackgroundImage = My.Resources.Resources.lls
            btnLLS.ForeColor = Color.Black
            btnLLS.TextAlign = ContentAlignment.MiddleLeft
            btnMS.BackgroundImage = My.Resources.Resources.ms
            btnMS.ForeColor = Color.White
            btnMS.TextAlign = ContentAlignment.MiddleLeft
            btnEoSD.BackgroundImage = My.Resources.Resources.eosd
            btnEoSD.ForeColor = Color.White
            btnEoSD.TextAlign = ContentAlignment.MiddleLeft
            btnPCB.BackgroundImage = My.Resources.Resources.pcb
            btnPCB.ForeColor = Color.White
            btnPCB.TextAlign = ContentAlignment.MiddleLeft
            btnIN.BackgroundImage = My.Resources.Resources._in
            btnIN.ForeColor = Color.White
            btnIN.TextAlign = ContentAlignment.MiddleLeft
            btnPoFV.BackgroundImage = My.Resources.Resources.pofv
            btnPoFV.ForeColor = Color.White
            btnPoFV.TextAlign = ContentAlignment.MiddleLeft
            btnMoF.BackgroundImage = My.Resources.Resources.mof
            btnMoF.ForeColor = Color.White
            btnMoF.TextAlign = ContentAlignment.MiddleLeft
            btnSA.BackgroundImage = My.Resources.Resources.sa
            btnSA.ForeColor = Color.White
            btnSA.TextAlign = ContentAlignment.MiddleLeft
            btnUFO.BackgroundImage = My.Resources.Resources.ufo
            btnUFO.TextAlign = ContentAlignment.MiddleLeft
            btnTD.BackgroundImage = My.Resources.Resources.td
            btnTD.ForeColor = Color.White
            btnTD.TextAlign = ContentAlignment.MiddleLeft
            btnDDC.BackgroundImage = My.Resources.Resources.ddc
            btnDDC.ForeColor = Color.White
            btnDDC.TextAlign = ContentAlignment.MiddleLeft
            btnLoLK.BackgroundImage = My.Resources.Resources.lolk
            btnLoLK.ForeColor = Color.White
            btnLoLK.TextAlign = ContentAlignment.MiddleLeft
            btnIaMP.BackgroundImage = My.Resources.Resources.imp
            btnIaMP.ForeColor = Color.White
            btnIaMP.TextAlign = ContentAlignment.MiddleLeft
            btnSWR.BackgroundImage = My.Resources.Resources.swr
            btnSWR.ForeColor = Color.White
            btnSWR.TextAlign = ContentAlignment.MiddleLeft
            btnUNL.BackgroundImage = My.Resources.Resources.unl
            btnUNL.ForeColor = Color.White
            btnUNL.TextAlign = ContentAlignment.MiddleLeft
            btnHM.BackgroundImage = My.Resources.Resources.hm
            btnHM.ForeColor = Color.White
            btnHM.TextAlign = ContentAlignment.MiddleLeft
            btnULIL.BackgroundImage = My.Resources.Resources.ulil
            btnULIL.ForeColor = Color.White
            btnULIL.TextAlign = ContentAlignment.MiddleLeft
            btnStB.BackgroundImage = My.Resources.Resources.stb
            btnStB.ForeColor = Color.White
            btnStB.TextAlign = ContentAlignment.MiddleLeft
            btnDS.BackgroundImage = My.Resources.Resources.ds
            btnDS.ForeColor = Color.White
            btnDS.TextAlign = ContentAlignment.MiddleLeft
            btnGFW.BackgroundImage = My.Resources.Resources.gfw
            btnGFW.TextAlign = ContentAlignment.MiddleLeft
            btnISC.BackgroundImage = My.Resources.Resources.isc
            btnISC.ForeColor = Color.White
            btnISC.TextAlign = ContentAlignment.MiddleLeft
            ' This pass must run after the normal images are assigned; if it ran first, those
            ' assignments would overwrite the alternates. It runs only in image-and-caption mode,
            ' since the images-only branch always resets the normal images. The relative path .\th
            ' is resolved against the process's current working directory, not necessarily the
            ' folder holding the executable. Example: lang "English", grey checked and th06.lnk
            ' absent gives btnEoSD an English caption on the eosdg image, while buttons with
            ' shortcuts keep their normal images.
            If My.Settings.grey = CheckState.Checked Then
                ' Each button is tied to one shortcut name, thNN.lnk. Only the file's presence is
                ' checked; its contents and target are never read here.
                If Not File.Exists(".\th\th01.lnk") Then
                    btnHRtP.BackgroundImage = My.Resources.Resources.hrtpg
                End If
                If Not File.Exists(".\th\th02.lnk") Then
                    btnSoEW.BackgroundImage = My.Resources.Resources.soewg
                End If
                If Not File.Exists(".\th\th03.lnk") Then
                    btnPoDD.BackgroundImage = My.Resources.Resources.poddg
                End If
                If Not File.Exists(".\th\th04.lnk") Then
                    btnLLS.BackgroundImage = My.Resources.Resources.llsg
                End If
                If Not File.Exists(".\th\th05.lnk") Then
                    btnMS.BackgroundImage = My.Resources.Resources.msg
                End If
                If Not File.Exists(".\th\th06.lnk") Then
                    btnEoSD.BackgroundImage = My.Resources.Resources.eosdg
                End If
                If Not File.Exists(".\th\th07.lnk") Then
                    btnPCB.BackgroundImage = My.Resources.Resources.pcbg
                End If
                If Not File.Exists(".\th\th08.lnk") Then
                    btnIN.BackgroundImage = My.Resources.Resources.ing
                End If
                If Not File.Exists(".\th\th09.lnk") Then
                    btnPoFV.BackgroundImage = My.Resources.Resources.pofvg
                End If
                If Not File.Exists(".\th\th10.lnk") Then
                    btnMoF.BackgroundImage = My.Resources.Resources.mofg
                End If
                If Not File.Exists(".\th\th11.lnk") Then
                    btnSA.BackgroundImage = My.Resources.Resources.sag
                End If
                If Not File.Exists(".\th\th12.lnk") Then
                    btnUFO.BackgroundImage = My.Resources.Resources.ufog
                End If
                If Not File.Exists(".\th\th13.lnk") Then
                    btnTD.BackgroundImage = My.Resources.Resources.tdg
                End If
                If Not File.Exists(".\th\th14.lnk") Then
                    btnDDC.BackgroundImage = My.Resources.Resources.ddcg
                End If
                If Not File.Exists(".\th\th15.lnk") Then
                    btnLoLK.BackgroundImage = My.Resources.Resources.lolkg
                End If
                ' From here on the shortcut names use three digits (th075, th105, th123, th135,
                ' th145, th095, th125, th128, th143). Each check stands on its own, so the order
                ' of these blocks has no effect. btnPC98 has no check and always keeps its normal
                ' image.
                If Not File.Exists(".\th\th075.lnk") Then
                    btnIaMP.BackgroundImage = My.Resources.Resources.impg
                End If
                If Not File.Exists(".\th\th105.lnk") Then
                    btnSWR.BackgroundImage = My.Resources.Resources.swrg
                End If
                If Not File.Exists(".\th\th123.lnk") Then
                    btnUNL.BackgroundImage = My.Resources.Resources.unlg
                End If
                If Not File.Exists(".\th\th135.lnk") Then
                    btnHM.BackgroundImage = My.Resources.Resources.hmg
                End If
                If Not File.Exists(".\th\th145.lnk") Then
                    btnULIL.BackgroundImage = My.Resources.Resources.ulilg
                End If
                If Not File.Exists(".\th\th095.lnk") Then
                    btnStB.BackgroundImage = My.Resources.Resources.stbg
                End If
                If Not File.Exists(".\th\th125.lnk") Then
                    btnDS.BackgroundImage = My.Resources.Resources.dsg
                End If
                If Not File.Exists(".\th\th128.lnk") Then
                    btnGFW.BackgroundImage = My.Resources.Resources.gfwg
                End If
                If Not File.Exists(".\th\th143.lnk") Then
                    btnISC.BackgroundImage = My.Resources.Resources.iscg
                End If
            End If
        End If
        ' Images-only mode clears every caption and restores the normal image on each button,
        ' whatever the grey setting. That replaces any alternate image left over from
        ' image-and-caption mode. ForeColor and TextAlign are left untouched, which has no visible
        ' effect while the text is empty.
        If cmbImgTxt.SelectedItem = "Images only" or cmbImgTxt.SelectedItem="画像だけ" Then
            ' An empty string rather than Nothing is assigned. A later switch back to a captioned
            ' mode simply overwrites it.
            btnPC98.Text = ""
            btnHRtP.Text = ""
            btnSoEW.Text = ""
            btnPoDD.Text = ""
            btnLLS.Text = ""
            btnMS.Text = ""
            btnEoSD.Text = ""
            btnPCB.Text = ""
            btnIN.Text = ""
            btnPoFV.Text = ""
            btnMoF.Text = ""
            btnSA.Text = ""
            btnUFO.Text = ""
            btnTD.Text = ""
            btnDDC.Text = ""
            btnLoLK.Text = ""
            btnIaMP.Text = ""
            btnSWR.Text = ""
            btnUNL.Text = ""
            btnHM.Text = ""
            btnULIL.Text = ""
            btnStB.Text = ""
            btnDS.Text = ""
            btnGFW.Text = ""
            btnISC.Text = ""
            ' These are the same resources assigned at the start of image-and-caption mode. A
            ' button added to the form needs a line in both places, and in the text-only reset
            ' below, to behave the same in each mode.
            btnPC98.BackgroundImage = My.Resources.Resources.random
            btnHRtP.BackgroundImage = My.Resources.Resources.hrtp
            btnSoEW.BackgroundImage = My.Resources.Resources.soew
            btnPoDD.BackgroundImage = My.Resources.Resources.podd
            btnLLS.BackgroundImage = My.Resources.Resources.lls
            btnMS.BackgroundImage = My.Resources.Resources.ms
            btnEoSD.BackgroundImage = My.Resources.Resources.eosd
            btnPCB.BackgroundImage = My.Resources.Resources.pcb
            btnIN.BackgroundImage = My.Resources.Resources._in
            btnPoFV.BackgroundImage = My.Resources.Resources.pofv
            btnMoF.BackgroundImage = My.Resources.Resources.mof
            btnSA.BackgroundImage = My.Resources.Resources.sa
            btnUFO.BackgroundImage = My.Resources.Resources.ufo
            btnTD.BackgroundImage = My.Resources.Resources.td
            btnDDC.BackgroundImage = My.Resources.Resources.ddc
            btnLoLK.BackgroundImage = My.Resources.Resources.lolk
            btnIaMP.BackgroundImage = My.Resources.Resources.imp
            btnSWR.BackgroundImage = My.Resources.Resources.swr
            btnUNL.BackgroundImage = My.Resources.Resources.unl
            btnHM.BackgroundImage = My.Resources.Resources.hm
            btnULIL.BackgroundImage = My.Resources.Resources.ulil
            btnStB.BackgroundImage = My.Resources.Resources.stb
            btnDS.BackgroundImage = My.Resources.Resources.ds
            btnGFW.BackgroundImage = My.Resources.Resources.gfw
            btnISC.BackgroundImage = My.Resources.Resources.isc
        End If
        ' Text-only mode uses the titles without the padding spaces. The captions are centred on a
        ' plain button once the images are cleared at the end of this branch.
        If cmbImgTxt.SelectedItem = "Text only" or cmbImgTxt.SelectedItem="文字だけ" Then
            ' As in image-and-caption mode, an unrecognised lang value keeps whatever captions the
            ' buttons already had.
            If My.Settings.lang = "English" Then
                btnPC98.Text = "Random"
                btnHRtP.Text = "Highly Responsive to Prayers"
                btnSoEW.Text = "Story of Eastern Wonderland"
                btnPoDD.Text = "Phantasmagoria of Dim. Dream"
                btnLLS.Text = "Lotus Land Story"
                btnMS.Text = "Mystic Square"
                btnEoSD.Text = "Embodiment of Scarlet Devil"
                btnPCB.Text = "Perfect Cherry Blossom"
                btnIN.Text = "Imperishable Night"
                btnPoFV.Text = "Phantasmagoria of Flower View"
                btnMoF.Text = "Mountain of Faith"
                btnSA.Text = "Subterranean Animism"
                btnUFO.Text = "Undefined Fantastic Object"
                btnTD.Text = "Ten Desires"
                btnDDC.Text = "Double Dealing Character"
                btnLoLK.Text = "Legacy of Lunatic Kingdom"
                btnIaMP.Text = "Immaterial and Missing Power"
                btnSWR.Text = "Scarlet Weather Rhapsody"
                btnUNL.Text = "Hisoutensoku"
                btnHM.Text = "Hopeless Masquerade"
                btnULIL.Text = "Urban Legend in Limbo"
                btnStB.Text = "Shoot the Bullet"
                btnDS.Text = "Double Spoiler"
                btnGFW.Text = "Great Fairy Wars"
                btnISC.Text = "Impossible Spell Card"
            End If
            If My.Settings.lang = "日本語" Then
                btnPC98.Text = "ランダム"
                btnHRtP.Text = "東方靈異伝"
                btnSoEW.Text = "東方封魔録"
                btnPoDD.Text = "東方夢時空"
                btnLLS.Text = "東方幻想郷"
                btnMS.Text = "東方怪綺談"
                btnEoSD.Text = "東方紅魔郷"
                btnPCB.Text = "東方妖々夢"
                btnIN.Text = "東方永夜抄"
                btnPoFV.Text = "東方花映塚"
                btnMoF.Text = "東方風神録"
                btnSA.Text = "東方地霊殿"
                btnUFO.Text = "東方星蓮船"
                btnTD.Text = "東方神霊廟"
                btnDDC.Text = "東方輝針城"
                btnLoLK.Text = "東方紺珠伝"
                btnIaMP.Text = "東方萃夢想"
                btnSWR.Text = "東方緋想天"
                btnUNL.Text = "東方非想天則"
                btnHM.Text = "東方心綺楼"
                btnULIL.Text = "東方深秘録"
                btnStB.Text = "東方文花帖"
                btnDS.Text = "ダブルスポイラー"
                btnGFW.Text = "妖精大戦争 〜 東方三月精"
                btnISC.Text = "弾幕アマノジャク"
            End If
            ' Theme selects the caption colour, since no image sits behind the text in this mode.
            ' "Light" or "Grey" (or their Japanese labels) give black, and "Dark" or its Japanese
            ' label gives white. Any other theme value leaves the colours set by the previous
            ' mode. For example, switching from image-and-caption mode would keep white text on
            ' btnEoSD.
            If My.Settings.theme = "Light" or My.Settings.theme = "白い" or My.Settings.theme = "Grey" or My.Settings.theme="灰色" Then
                btnPC98.ForeColor = Color.Black
                btnHRtP.ForeColor = Color.Black
                btnSoEW.ForeColor = Color.Black
                btnPoDD.ForeColor = Color.Black
                btnLLS.ForeColor = Color.Black
                btnMS.ForeColor = Color.Black
                btnEoSD.ForeColor = Color.Black
                btnPCB.ForeColor = Color.Black
                btnIN.ForeColor = Color.Black
                btnPoFV.ForeColor = Color.Black
                btnMoF.ForeColor = Color.Black
                btnSA.ForeColor = Color.Black
                btnUFO.ForeColor = Color.Black
                btnTD.ForeColor = Color.Black
                btnDDC.ForeColor = Color.Black
                btnLoLK.ForeColor = Color.Black
                btnIaMP.ForeColor = Color.Black
                btnSWR.ForeColor = Color.Black
                btnUNL.ForeColor = Color.Black
                btnHM.ForeColor = Color.Black
                btnULIL.ForeColor = Color.Black
                btnStB.ForeColor = Color.Black
                btnDS.ForeColor = Color.Black
                btnISC.ForeColor = Color.Black
            End If
            ' This test cannot hold together with the one above, so a single colour is applied per
            ' run.
            If My.Settings.theme = "Dark" or My.Settings.theme ="黒い" Then
                btnPC98.ForeColor = Color.White
                btnHRtP.ForeColor = Color.White
                btnSoEW.ForeColor = Color.White
                btnPoDD.ForeColor = Color.White
                btnLLS.ForeColor = Color.White
                btnMS.ForeColor = Color.White
                btnEoSD.ForeColor = Color.White
                btnPCB.ForeColor = Color.White
                btnIN.ForeColor = Color.White
                btnPoFV.ForeColor = Color.White
                btnMoF.ForeColor = Color.White
                btnSA.ForeColor = Color.White
                btnUFO.ForeColor = Color.White
                btnTD.ForeColor = Color.White
                btnDDC.ForeColor = Color.White
                btnLoLK.ForeColor = Color.White
                btnIaMP.ForeColor = Color.White
                btnSWR.ForeColor = Color.White
                btnUNL.ForeColor = Color.White
                btnHM.ForeColor = Color.White
                btnULIL.ForeColor = Color.White
                btnStB.ForeColor = Color.White
                btnDS.ForeColor = Color.White
                btnISC.ForeColor = Color.White
            End If
            ' BackgroundImage is set to Nothing so that images left by either image mode
            ' disappear. TextAlign goes back to MiddleCenter from the MiddleLeft used in
            ' image-and-caption mode.
            btnPC98.BackgroundImage = Nothing
            btnPC98.TextAlign = ContentAlignment.MiddleCenter
            btnHRtP.BackgroundImage = Nothing
            btnHRtP.TextAlign = ContentAlignment.MiddleCenter
            btnSoEW.BackgroundImage = Nothing
            btnSoEW.TextAlign = ContentAlignment.MiddleCenter
            btnPoDD.BackgroundImage = Nothing
            btnPoDD.TextAlign = ContentAlignment.MiddleCenter
            btnLLS.BackgroundImage = Nothing
            btnLLS.TextAlign = ContentAlignment.MiddleCenter
            btnMS.BackgroundImage = Nothing
            btnMS.TextAlign = ContentAlignment.MiddleCenter
            btnEoSD.BackgroundImage = Nothing
            btnEoSD.TextAlign = ContentAlignment.MiddleCenter
            btnPCB.BackgroundImage = Nothing
            btnPCB.TextAlign = ContentAlignment.MiddleCenter
            btnIN.BackgroundImage = Nothing
            btnIN.TextAlign = ContentAlignment.MiddleCenter
            btnPoFV.BackgroundImage = Nothing
            btnPoFV.TextAlign = ContentAlignment.MiddleCenter
            btnMoF.BackgroundImage = Nothing
            btnMoF.TextAlign = ContentAlignment.MiddleCenter
            btnSA.BackgroundImage = Nothing
            btnSA.TextAlign = ContentAlignment.MiddleCenter
            btnUFO.BackgroundImage = Nothing
            btnUFO.TextAlign = ContentAlignment.MiddleCenter
            btnTD.BackgroundImage = Nothing
            btnTD.TextAlign = ContentAlignment.MiddleCenter
            btnDDC.BackgroundImage = Nothing
            btnDDC.TextAlign = ContentAlignment.MiddleCenter
            btnLoLK.BackgroundImage = Nothing
            btnLoLK.TextAlign = ContentAlignment.MiddleCenter
            btnIaMP.BackgroundImage = Nothing
            btnIaMP.TextAlign = ContentAlignment.MiddleCenter
            btnSWR.BackgroundImage = Nothing
            btnSWR.TextAlign = ContentAlignment.MiddleCenter
            btnUNL.BackgroundImage = Nothing
            btnUNL.TextAlign = ContentAlignment.MiddleCenter
            btnHM.BackgroundImage = Nothing
            btnHM.TextAlign = ContentAlignment.MiddleCenter
            btnULIL.BackgroundImage = Nothing
            btnULIL.TextAlign = ContentAlignment.MiddleCenter
            btnStB.BackgroundImage = Nothing
            btnStB.TextAlign = ContentAlignment.MiddleCenter
            btnDS.BackgroundImage = Nothing
            btnDS.TextAlign = ContentAlignment.MiddleCenter
            btnGFW.BackgroundImage = Nothing
            btnGFW.TextAlign = ContentAlignment.MiddleCenter
            btnISC.BackgroundImage = Nothing
            btnISC.TextAlign = ContentAlignment.MiddleCenter
        End If
        ' The selected label is stored exactly as shown, in English or Japanese, whichever branch
        ' ran or even if none did. The CType to String matters because SelectedItem is typed as
        ' Object. Save writes the user settings to storage, so the value outlasts this session
        ' rather than living only in memory.
        My.Settings.imgtxt = CType(cmbImgTxt.SelectedItem, String)
        My.Settings.Save()
    End Sub

End Class
End Namespace
