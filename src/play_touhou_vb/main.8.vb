' Restyles the whole settings form whenever the theme combo box changes, then stores the chosen
' theme in the user settings. The single handler works in stages that must stay in this order.
' First, one of three theme branches paints the tab pages, group boxes, text boxes, lists, combo
' boxes and check boxes. Next, a text-only pass recolours the game buttons' captions, and a
' character pass can put a picture on every tab page and whiten the check boxes. Finally the
' setting is saved. Each stage compares the selected item with both an English and a Japanese
' label, so it works in either interface language.
Imports System.IO
Imports System.Net
Imports System.Threading.Thread

Namespace play_touhou_vb
Partial Public Class main
    Inherits Form

    ''' <summary>
    ''' Runs on every change of the theme selection, whether by the user or by code that sets
    ''' SelectedIndex or SelectedItem, so restoring a saved theme at start-up also repaints the form
    ''' and saves the setting again. Besides cmbTheme, it reads the current selections of cmbImgTxt
    ''' and cmbChar, so their state at the moment of the call decides the second and third stages.
    ''' SelectedItem is an Object, so each '=' is a late-bound comparison with a String. When no
    ''' label matches, the stage it guards is skipped and those controls keep their current colours.
    ''' </summary>
    Private Sub cmbTheme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTheme.SelectedIndexChanged
        ' Dark uses 66,66,66 backgrounds with white text and flat buttons. The label pairs of the
        ' three themes are distinct, so at most one theme branch runs per call. Every branch
        ' writes the same controls, which lets a new theme fully replace the previous one for
        ' those controls.
        If cmbTheme.SelectedItem = "Dark" Or cmbTheme.SelectedItem = "黒い" Then
            ' Looping over TabPages colours every page in the tab control, including pages not
            ' named anywhere in this handler. Color.FromArgb with three values gives a fully
            ' opaque colour.
            For Each page As TabPage In TabControl1.TabPages
                page.BackColor = Color.FromArgb(66, 66, 66)
                page.ForeColor = Color.FromArgb(255, 255, 255)
            Next
            ' Group boxes get a transparent background in every theme, so they show the tab page
            ' colour, or a page picture set by the character stage, instead of a colour of their
            ' own.
            GroupBox1.BackColor = Color.Transparent
            GroupBox2.BackColor = Color.Transparent
            GroupBox3.BackColor = Color.Transparent
            GroupBox4.BackColor = Color.Transparent
            GroupBox5.BackColor = Color.Transparent
            GroupBox6.BackColor = Color.Transparent
            GroupBox7.BackColor = Color.Transparent
            GroupBox8.BackColor = Color.Transparent
            GroupBox9.BackColor = Color.Transparent
            GroupBox10.BackColor = Color.Transparent
            GroupBox11.BackColor = Color.Transparent
            GroupBox12.BackColor = Color.Transparent
            GroupBox13.BackColor = Color.Transparent
            ' Only the caption colour of the group boxes differs between themes. White here
            ' contrasts with the 66,66,66 page background.
            GroupBox1.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox2.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox3.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox4.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox5.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox6.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox7.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox8.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox9.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox10.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox11.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox12.ForeColor = Color.FromArgb(255, 255, 255)
            GroupBox13.ForeColor = Color.FromArgb(255, 255, 255)
            ' Dark switches the main action buttons to the flat style, and the Light and Grey
            ' branches set the same buttons back to Standard, so leaving Dark restores the normal
            ' look. A button added to one branch has to be added to the other two as well.
            btnSet.FlatStyle = FlatStyle.Flat
            btnExit.FlatStyle = FlatStyle.Flat
            btnShortcut.FlatStyle = FlatStyle.Flat
            btnFolder.FlatStyle = FlatStyle.Flat
            btnFanShortcuts.FlatStyle = FlatStyle.Flat
            btnAdd.FlatStyle = FlatStyle.Flat
            ' LineColor is set together with the text colour so that the lines joining tree nodes
            ' stay visible on the dark background.
            TreeView1.BackColor = Color.FromArgb(66, 66, 66)
            TreeView1.ForeColor = Color.FromArgb(255, 255, 255)
            TreeView1.LineColor = Color.FromArgb(255, 255, 255)
            ListView1.BackColor = Color.FromArgb(66, 66, 66)
            ListView1.ForeColor = Color.FromArgb(255, 255, 255)
            ' The path text boxes get the dark background here and their text colour in the second
            ' run below. Both runs must list the same boxes, or a box could be left with text that
            ' does not contrast with its background.
            txtEoSD.BackColor = Color.FromArgb(66, 66, 66)
            txtPCB.BackColor = Color.FromArgb(66, 66, 66)
            txtIN.BackColor = Color.FromArgb(66, 66, 66)
            txtPoFV.BackColor = Color.FromArgb(66, 66, 66)
            txtMoF.BackColor = Color.FromArgb(66, 66, 66)
            txtSA.BackColor = Color.FromArgb(66, 66, 66)
            txtUFO.BackColor = Color.FromArgb(66, 66, 66)
            txtTD.BackColor = Color.FromArgb(66, 66, 66)
            txtDDC.BackColor = Color.FromArgb(66, 66, 66)
            txtLoLK.BackColor = Color.FromArgb(66, 66, 66)
            txtIaMP.BackColor = Color.FromArgb(66, 66, 66)
            txtSWR.BackColor = Color.FromArgb(66, 66, 66)
            txtUNL.BackColor = Color.FromArgb(66, 66, 66)
            txtHM.BackColor = Color.FromArgb(66, 66, 66)
            txtULIL.BackColor = Color.FromArgb(66, 66, 66)
            txtStB.BackColor = Color.FromArgb(66, 66, 66)
            txtDS.BackColor = Color.FromArgb(66, 66, 66)
            txtGFW.BackColor = Color.FromArgb(66, 66, 66)
            txtISC.BackColor = Color.FromArgb(66, 66, 66)
            txtPC98.BackColor = Color.FromArgb(66, 66, 66)
            txtNPII.BackColor = Color.FromArgb(66, 66, 66)
            ' White text for the same path boxes that just got the dark background.
            txtEoSD.ForeColor = Color.FromArgb(255, 255, 255)
            txtPCB.ForeColor = Color.FromArgb(255, 255, 255)
            txtIN.ForeColor = Color.FromArgb(255, 255, 255)
            txtPoFV.ForeColor = Color.FromArgb(255, 255, 255)
            txtMoF.ForeColor = Color.FromArgb(255, 255, 255)
            txtSA.ForeColor = Color.FromArgb(255, 255, 255)
            txtUFO.ForeColor = Color.FromArgb(255, 255, 255)
            txtTD.ForeColor = Color.FromArgb(255, 255, 255)
            txtDDC.ForeColor = Color.FromArgb(255, 255, 255)
            txtLoLK.ForeColor = Color.FromArgb(255, 255, 255)
            txtIaMP.ForeColor = Color.FromArgb(255, 255, 255)
            txtSWR.ForeColor = Color.FromArgb(255, 255, 255)
            txtUNL.ForeColor = Color.FromArgb(255, 255, 255)
            txtHM.ForeColor = Color.FromArgb(255, 255, 255)
            txtULIL.ForeColor = Color.FromArgb(255, 255, 255)
            txtStB.ForeColor = Color.FromArgb(255, 255, 255)
            txtDS.ForeColor = Color.FromArgb(255, 255, 255)
            txtGFW.ForeColor = Color.FromArgb(255, 255, 255)
            txtISC.ForeColor = Color.FromArgb(255, 255, 255)
            txtPC98.ForeColor = Color.FromArgb(255, 255, 255)
            txtNPII.ForeColor = Color.FromArgb(255, 255, 255)
            ' The browse buttons beside the path boxes, plus btnRestart, btnFanAdd, btnChkAll and
            ' btnChkNone, follow the same flat/standard switch as the main buttons.
            btnEoSDbrowse.FlatStyle = FlatStyle.Flat
            btnPCBbrowse.FlatStyle = FlatStyle.Flat
            btnINbrowse.FlatStyle = FlatStyle.Flat
            btnPoFVbrowse.FlatStyle = FlatStyle.Flat
            btnMoFbrowse.FlatStyle = FlatStyle.Flat
            btnSAbrowse.FlatStyle = FlatStyle.Flat
            btnUFObrowse.FlatStyle = FlatStyle.Flat
            btnTDbrowse.FlatStyle = FlatStyle.Flat
            btnDDCbrowse.FlatStyle = FlatStyle.Flat
            btnLoLKBrowse.FlatStyle = FlatStyle.Flat
            btnIaMPbrowse.FlatStyle = FlatStyle.Flat
            btnSWRbrowse.FlatStyle = FlatStyle.Flat
            btnUNLbrowse.FlatStyle = FlatStyle.Flat
            btnHMbrowse.FlatStyle = FlatStyle.Flat
            btnULILbrowse.FlatStyle = FlatStyle.Flat
            btnStBbrowse.FlatStyle = FlatStyle.Flat
            btnDSbrowse.FlatStyle = FlatStyle.Flat
            btnGFWbrowse.FlatStyle = FlatStyle.Flat
            btnISCbrowse.FlatStyle = FlatStyle.Flat
            btnPC98Browse.FlatStyle = FlatStyle.Flat
            btnNPIIBrowse.FlatStyle = FlatStyle.Flat
            btnRestart.FlatStyle = FlatStyle.Flat
            btnFanAdd.FlatStyle = FlatStyle.Flat
            btnChkAll.FlatStyle = FlatStyle.Flat
            btnChkNone.FlatStyle = FlatStyle.Flat
            ' cmbTheme is recoloured inside its own change handler. Changing colours does not
            ' change the selection, so this does not raise the event again.
            lstFan.BackColor = Color.FromArgb(66, 66, 66)
            lstFan.ForeColor = Color.FromArgb(255, 255, 255)
            cmbImgTxt.BackColor = Color.FromArgb(66, 66, 66)
            cmbImgTxt.ForeColor = Color.FromArgb(255, 255, 255)
            cmbTheme.BackColor = Color.FromArgb(66, 66, 66)
            cmbTheme.ForeColor = Color.FromArgb(255, 255, 255)
            cmbChar.BackColor = Color.FromArgb(66, 66, 66)
            cmbChar.ForeColor = Color.FromArgb(255, 255, 255)
            cmbLang.BackColor = Color.FromArgb(66, 66, 66)
            cmbLang.ForeColor = Color.FromArgb(255, 255, 255)
            ' The theme branches colour only these twelve check boxes. chkGFW, chkULIL and chkDS
            ' are left alone here and are changed only by the character stage at the end.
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
        End If
        ' Light uses white backgrounds, black text and standard buttons. It writes the same
        ' controls as Dark, so switching from Dark resets every control the Dark branch changed.
        If cmbTheme.SelectedItem = "Light" Or cmbTheme.SelectedItem = "白い" Then
            ' Pages become plain white. The Grey branch uses the system control colour here
            ' instead.
            For Each page As TabPage In TabControl1.TabPages
                page.BackColor = Color.White
                page.ForeColor = Color.Black
            Next
            GroupBox1.BackColor = Color.Transparent
            GroupBox2.BackColor = Color.Transparent
            GroupBox3.BackColor = Color.Transparent
            GroupBox4.BackColor = Color.Transparent
            GroupBox5.BackColor = Color.Transparent
            GroupBox6.BackColor = Color.Transparent
            GroupBox7.BackColor = Color.Transparent
            GroupBox8.BackColor = Color.Transparent
            GroupBox9.BackColor = Color.Transparent
            GroupBox10.BackColor = Color.Transparent
            GroupBox11.BackColor = Color.Transparent
            GroupBox12.BackColor = Color.Transparent
            GroupBox13.BackColor = Color.Transparent
            GroupBox1.ForeColor = Color.Black
            GroupBox2.ForeColor = Color.Black
            GroupBox3.ForeColor = Color.Black
            GroupBox4.ForeColor = Color.Black
            GroupBox5.ForeColor = Color.Black
            GroupBox6.ForeColor = Color.Black
            GroupBox7.ForeColor = Color.Black
            GroupBox8.ForeColor = Color.Black
            GroupBox9.ForeColor = Color.Black
            GroupBox10.ForeColor = Color.Black
            GroupBox11.ForeColor = Color.Black
            GroupBox12.ForeColor = Color.Black
            GroupBox13.ForeColor = Color.Black
            ' FlatStyle.Standard undoes the flat look set by the Dark branch.
            btnSet.FlatStyle = FlatStyle.Standard
            btnExit.FlatStyle = FlatStyle.Standard
            btnShortcut.FlatStyle = FlatStyle.Standard
            btnFolder.FlatStyle = FlatStyle.Standard
            btnFanShortcuts.FlatStyle = FlatStyle.Standard
            btnAdd.FlatStyle = FlatStyle.Standard
            TreeView1.BackColor = Color.White
            TreeView1.ForeColor = Color.Black
            TreeView1.LineColor = Color.Black
            ListView1.BackColor = Color.White
            ListView1.ForeColor = Color.Black
            ' Text boxes go back to white with black text. Grey sets them the same way, so only
            ' the page background tells Light and Grey apart.
            txtEoSD.BackColor = Color.White
            txtPCB.BackColor = Color.White
            txtIN.BackColor = Color.White
            txtPoFV.BackColor = Color.White
            txtMoF.BackColor = Color.White
            txtSA.BackColor = Color.White
            txtUFO.BackColor = Color.White
            txtTD.BackColor = Color.White
            txtDDC.BackColor = Color.White
            txtLoLK.BackColor = Color.White
            txtIaMP.BackColor = Color.White
            txtSWR.BackColor = Color.White
            txtUNL.BackColor = Color.White
            txtHM.BackColor = Color.White
            txtULIL.BackColor = Color.White
            txtStB.BackColor = Color.White
            txtDS.BackColor = Color.White
            txtGFW.BackColor = Color.White
            txtISC.BackColor = Color.White
            txtPC98.BackColor = Color.White
            txtNPII.BackColor = Color.White
            txtEoSD.ForeColor = Color.Black
            txtPCB.ForeColor = Color.Black
            txtIN.ForeColor = Color.Black
            txtPoFV.ForeColor = Color.Black
            txtMoF.ForeColor = Color.Black
            txtSA.ForeColor = Color.Black
            txtUFO.ForeColor = Color.Black
            txtTD.ForeColor = Color.Black
            txtDDC.ForeColor = Color.Black
            txtLoLK.ForeColor = Color.Black
            txtIaMP.ForeColor = Color.Black
            txtSWR.ForeColor = Color.Black
            txtUNL.ForeColor = Color.Black
            txtHM.ForeColor = Color.Black
            txtULIL.ForeColor = Color.Black
            txtStB.ForeColor = Color.Black
            txtDS.ForeColor = Color.Black
            txtGFW.ForeColor = Color.Black
            txtISC.ForeColor = Color.Black
            txtPC98.ForeColor = Color.Black
            txtNPII.ForeColor = Color.Black
            btnEoSDbrowse.FlatStyle = FlatStyle.Standard
            btnPCBbrowse.FlatStyle = FlatStyle.Standard
            btnINbrowse.FlatStyle = FlatStyle.Standard
            btnPoFVbrowse.FlatStyle = FlatStyle.Standard
            btnMoFbrowse.FlatStyle = FlatStyle.Standard
            btnSAbrowse.FlatStyle = FlatStyle.Standard
            btnUFObrowse.FlatStyle = FlatStyle.Standard
            btnTDbrowse.FlatStyle = FlatStyle.Standard
            btnDDCbrowse.FlatStyle = FlatStyle.Standard
            btnLoLKBrowse.FlatStyle = FlatStyle.Standard
            btnIaMPbrowse.FlatStyle = FlatStyle.Standard
            btnSWRbrowse.FlatStyle = FlatStyle.Standard
            btnUNLbrowse.FlatStyle = FlatStyle.Standard
            btnHMbrowse.FlatStyle = FlatStyle.Standard
            btnULILbrowse.FlatStyle = FlatStyle.Standard
            btnStBbrowse.FlatStyle = FlatStyle.Standard
            btnDSbrowse.FlatStyle = FlatStyle.Standard
            btnGFWbrowse.FlatStyle = FlatStyle.Standard
            btnISCbrowse.FlatStyle = FlatStyle.Standard
            btnPC98Browse.FlatStyle = FlatStyle.Standard
            btnNPIIBrowse.FlatStyle = FlatStyle.Standard
            btnRestart.FlatStyle = FlatStyle.Standard
            btnFanAdd.FlatStyle = FlatStyle.Standard
            btnChkAll.FlatStyle = FlatStyle.Standard
            btnChkNone.FlatStyle = FlatStyle.Standard
            ' lstFan and the four combo boxes get the same black-on-white pairing as the text
            ' boxes.
            lstFan.BackColor = Color.White
            lstFan.ForeColor = Color.Black
            cmbImgTxt.BackColor = Color.White
            cmbImgTxt.ForeColor = Color.Black
            cmbTheme.BackColor = Color.White
            cmbTheme.ForeColor = Color.Black
            cmbChar.BackColor = Color.White
            cmbChar.ForeColor = Color.Black
            cmbLang.BackColor = Color.White
            cmbLang.ForeColor = Color.Black
            ' Black captions for the same twelve check boxes that the Dark branch turns white. The
            ' character stage below may turn them white again.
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
        End If
        ' Grey is identical to Light except for the tab page background.
        If cmbTheme.SelectedItem = "Grey" Or cmbTheme.SelectedItem = "灰色" Then
            For Each page As TabPage In TabControl1.TabPages
                ' SystemColors.Control takes the Windows colour for control surfaces, so the page
                ' background follows the system colour scheme instead of a fixed value.
                page.BackColor = SystemColors.Control
                page.ForeColor = Color.Black
            Next
            GroupBox1.BackColor = Color.Transparent
            GroupBox2.BackColor = Color.Transparent
            GroupBox3.BackColor = Color.Transparent
            GroupBox4.BackColor = Color.Transparent
            GroupBox5.BackColor = Color.Transparent
            GroupBox6.BackColor = Color.Transparent
            GroupBox7.BackColor = Color.Transparent
            GroupBox8.BackColor = Color.Transparent
            GroupBox9.BackColor = Color.Transparent
            GroupBox10.BackColor = Color.Transparent
            GroupBox11.BackColor = Color.Transparent
            GroupBox12.BackColor = Color.Transparent
            GroupBox13.BackColor = Color.Transparent
            GroupBox1.ForeColor = Color.Black
            GroupBox2.ForeColor = Color.Black
            GroupBox3.ForeColor = Color.Black
            GroupBox4.ForeColor = Color.Black
            GroupBox5.ForeColor = Color.Black
            GroupBox6.ForeColor = Color.Black
            GroupBox7.ForeColor = Color.Black
            GroupBox8.ForeColor = Color.Black
            GroupBox9.ForeColor = Color.Black
            GroupBox10.ForeColor = Color.Black
            GroupBox11.ForeColor = Color.Black
            GroupBox12.ForeColor = Color.Black
            GroupBox13.ForeColor = Color.Black
            btnSet.FlatStyle = FlatStyle.Standard
            btnExit.FlatStyle = FlatStyle.Standard
            btnShortcut.FlatStyle = FlatStyle.Standard
            btnFolder.FlatStyle = FlatStyle.Standard
            btnFanShortcuts.FlatStyle = FlatStyle.Standard
            btnAdd.FlatStyle = FlatStyle.Standard
            TreeView1.BackColor = Color.White
            TreeView1.ForeColor = Color.Black
            TreeView1.LineColor = Color.Black
            ListView1.BackColor = Color.White
            ListView1.ForeColor = Color.Black
            txtEoSD.BackColor = Color.White
            txtPCB.BackColor = Color.White
            txtIN.BackColor = Color.White
            txtPoFV.BackColor = Color.White
            txtMoF.BackColor = Color.White
            txtSA.BackColor = Color.White
            txtUFO.BackColor = Color.White
            txtTD.BackColor = Color.White
            txtDDC.BackColor = Color.White
            txtLoLK.BackColor = Color.White
            txtIaMP.BackColor = Color.White
            txtSWR.BackColor = Color.White
            txtUNL.BackColor = Color.White
            txtHM.BackColor = Color.White
            txtULIL.BackColor = Color.White
            txtStB.BackColor = Color.White
            txtDS.BackColor = Color.White
            txtGFW.BackColor = Color.White
            txtISC.BackColor = Color.White
            txtPC98.BackColor = Color.White
            txtNPII.BackColor = Color.White
            txtEoSD.ForeColor = Color.Black
            txtPCB.ForeColor = Color.Black
            txtIN.ForeColor = Color.Black
            txtPoFV.ForeColor = Color.Black
            txtMoF.ForeColor = Color.Black
            txtSA.ForeColor = Color.Black
            txtUFO.ForeColor = Color.Black
            txtTD.ForeColor = Color.Black
            txtDDC.ForeColor = Color.Black
            txtLoLK.ForeColor = Color.Black
            txtIaMP.ForeColor = Color.Black
            txtSWR.ForeColor = Color.Black
            txtUNL.ForeColor = Color.Black
            txtHM.ForeColor = Color.Black
            txtULIL.ForeColor = Color.Black
            txtStB.ForeColor = Color.Black
            txtDS.ForeColor = Color.Black
            txtGFW.ForeColor = Color.Black
            txtISC.ForeColor = Color.Black
            txtPC98.ForeColor = Color.Black
            txtNPII.ForeColor = Color.Black
            btnEoSDbrowse.FlatStyle = FlatStyle.Standard
            btnPCBbrowse.FlatStyle = FlatStyle.Standard
            btnINbrowse.FlatStyle = FlatStyle.Standard
            btnPoFVbrowse.FlatStyle = FlatStyle.Standard
            btnMoFbrowse.FlatStyle = FlatStyle.Standard
            btnSAbrowse.FlatStyle = FlatStyle.Standard
            btnUFObrowse.FlatStyle = FlatStyle.Standard
            btnTDbrowse.FlatStyle = FlatStyle.Standard
            btnDDCbrowse.FlatStyle = FlatStyle.Standard
            btnLoLKBrowse.FlatStyle = FlatStyle.Standard
            btnIaMPbrowse.FlatStyle = FlatStyle.Standard
            btnSWRbrowse.FlatStyle = FlatStyle.Standard
            btnUNLbrowse.FlatStyle = FlatStyle.Standard
            btnHMbrowse.FlatStyle = FlatStyle.Standard
            btnULILbrowse.FlatStyle = FlatStyle.Standard
            btnStBbrowse.FlatStyle = FlatStyle.Standard
            btnDSbrowse.FlatStyle = FlatStyle.Standard
            btnGFWbrowse.FlatStyle = FlatStyle.Standard
            btnISCbrowse.FlatStyle = FlatStyle.Standard
            btnPC98Browse.FlatStyle = FlatStyle.Standard
            btnNPIIBrowse.FlatStyle = FlatStyle.Standard
            btnRestart.FlatStyle = FlatStyle.Standard
            btnFanAdd.FlatStyle = FlatStyle.Standard
            btnChkAll.FlatStyle = FlatStyle.Standard
            btnChkNone.FlatStyle = FlatStyle.Standard
            lstFan.BackColor = Color.White
            lstFan.ForeColor = Color.Black
            cmbImgTxt.BackColor = Color.White
            cmbImgTxt.ForeColor = Color.Black
            cmbTheme.BackColor = Color.White
            cmbTheme.ForeColor = Color.Black
            cmbChar.BackColor = Color.White
            cmbChar.ForeColor = Color.Black
            cmbLang.BackColor = Color.White
            cmbLang.ForeColor = Color.Black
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
        End If
        ' This second stage runs only when the buttons show text without pictures. Their captions
        ' must contrast with the page, so they get white on Dark and black on Light or Grey. In
        ' any other cmbImgTxt mode, this handler leaves the captions of these buttons untouched.
        If cmbImgTxt.SelectedItem = "Text only" Or cmbImgTxt.SelectedItem = "文字だけ" Then
            ' Dark pairs white captions with the 66,66,66 page colour set in the first stage.
            If cmbTheme.SelectedItem = "Dark" Or cmbTheme.SelectedItem = "黒い" Then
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
            ' Light and Grey share black captions because both use light page backgrounds.
            If cmbTheme.SelectedItem = "Light" Or cmbTheme.SelectedItem = "白い" Or cmbTheme.SelectedItem = "Grey" Or cmbTheme.SelectedItem = "灰色" Then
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
        End If
        ' This third stage runs after the theme branches, so for this character the white
        ' check-box captions it sets override the black set by Light or Grey. Choosing another
        ' character does not clear BackgroundImage here, so a picture set earlier stays on the
        ' pages.
        If cmbChar.SelectedItem = "Utsuho Reiuji" Or cmbChar.SelectedItem = "霊烏路 空" Then
            ' A missing picture leaves the pages as they are, so the theme is still saved below.
            If File.Exists(".\th\char\thl_utsuho.png") Then
                ' The relative path is resolved against the process's current directory, not
                ' necessarily the program's own folder. Starting the program from elsewhere makes
                ' the existence check fail and skips the pictures.
                For Each page As TabPage In TabControl1.TabPages
                    ' Each tab page gets its own Bitmap, so the file is read once per page. The
                    ' MemoryStream is left open because a Bitmap built from a stream needs that
                    ' stream for as long as the image is used.
                    page.BackgroundImage = New System.Drawing.Bitmap(New MemoryStream(New Net.WebClient().DownloadData(".\th\char\thl_utsuho.png")))
                Next
            End If
            ' The same boxes turn white as when the character is chosen (cmbChar).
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
            ' These three boxes are coloured only here. No theme branch sets them, so under any
            ' theme they keep whatever colour they last had, including white left over from an
            ' earlier call with this character.
            chkGFW.ForeColor = Color.White
            chkULIL.ForeColor = Color.White
            chkDS.ForeColor = Color.White
        End If
        ' The saved text is the label exactly as selected, English or Japanese, so it depends on
        ' the interface language in use at the time. The assignment runs even when no theme branch
        ' matched.
        My.Settings.theme = cmbTheme.SelectedItem
        ' Save writes the user settings out immediately, so the choice survives a restart without
        ' waiting for the application to close.
        My.Settings.Save()
    End Sub
End Class
End Namespace
