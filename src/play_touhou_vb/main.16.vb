' Lets the user fill each program-path text box on the main form, either by choosing a file in an
' open-file dialog or by dropping a file onto the box. Every browse handler builds a fresh
' OpenFileDialog with the same filter setup and copies the chosen path into its paired text box
' only when the dialog returns OK. Each DragEnter handler accepts file-drop data as a copy, which
' is what lets the matching DragDrop handler run and write a dropped path into the same box. The
' handlers share no state beyond the text boxes themselves, so each button or box pair can be
' changed without touching the others.
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a file picker for txtPCB; the dialog is modal, so this handler waits until the user
    ''' confirms or cancels.
    ''' </summary>
    Private Sub btnPCBbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnPCBbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        ' Filter entries come in description|pattern pairs, so this string defines two choices,
        ' and the semicolons let the second choice match three extensions at once.
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        ' FilterIndex is 1-based, so 2 preselects the executable entry while All Files stays
        ' available for launch targets with other extensions.
        f.FilterIndex = 2
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing here does not change how relative paths resolve elsewhere in the program.
        f.RestoreDirectory = True
        ' The title is the only visible difference between these otherwise identical dialogs,
        ' telling the user which box will receive the path.
        f.Title = "Browsing for PCB"

        ' Any result other than OK, such as Cancel or closing the window, skips the assignment and
        ' leaves the box's earlier text in place.
        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' FileName is the full path of the chosen file; with DereferenceLinks left at its
            ' default of True, picking a .lnk shortcut stores the path of its target rather than
            ' the shortcut.
            txtPCB.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Same dialog setup as the PCB picker; only the title and the target box, txtIN, differ.
    ''' </summary>
    Private Sub btnINbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnINbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for IN"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtIN.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtPoFV with the confirmed path; a cancelled dialog leaves the box unchanged.
    ''' </summary>
    Private Sub btnPoFVbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnPoFVbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for PoFV"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtPoFV.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtMoF; the All Files entry lets a target without an .exe, .bat or .lnk extension be
    ''' chosen as well.
    ''' </summary>
    Private Sub btnMoFbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnMoFbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for MoF"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtMoF.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtSA; the chosen path overwrites anything typed or dropped into the box before.
    ''' </summary>
    Private Sub btnSAbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnSAbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for SA"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtSA.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtUFO with the full path from a confirmed dialog.
    ''' </summary>
    Private Sub btnUFObrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnUFObrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for UFO"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtUFO.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtTD; each click builds a new dialog, so no filter index or folder choice carries
    ''' over in this object between clicks.
    ''' </summary>
    Private Sub btnTDbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnTDbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for TD"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtTD.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtDDC with the confirmed path.
    ''' </summary>
    Private Sub btnDDCbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnDDCbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for DDC"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDDC.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' VB identifiers are case-insensitive, so Handles btnLoLKBrowse binds to the same control the
    ''' method name spells as btnLoLKbrowse; it fills txtLoLK.
    ''' </summary>
    Private Sub btnLoLKbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnLoLKBrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for LoLK"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtLoLK.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtIaMP with the confirmed path.
    ''' </summary>
    Private Sub btnIaMPbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnIaMPbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for IaMP"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtIaMP.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtSWR with the confirmed path.
    ''' </summary>
    Private Sub btnSWRbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnSWRbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for SWR"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtSWR.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes to txtUNL; the dialog title text is not derived from the box name, so renaming one
    ''' does not change the other.
    ''' </summary>
    Private Sub btnUNLbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnUNLbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for Hisoutensoku"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtUNL.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtHM with the confirmed path.
    ''' </summary>
    Private Sub btnHMbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnHMbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for HM"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtHM.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtStB with the confirmed path.
    ''' </summary>
    Private Sub btnStBbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnStBbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for StB"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtStB.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtDS with the confirmed path.
    ''' </summary>
    Private Sub btnDSbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnDSbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for DS"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDS.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtGFW with the confirmed path.
    ''' </summary>
    Private Sub btnGFWbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnGFWbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for GFW"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtGFW.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtISC with the confirmed path.
    ''' </summary>
    Private Sub btnISCbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnISCbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for ISC"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtISC.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills txtULIL with the confirmed path.
    ''' </summary>
    Private Sub btnULILbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnULILbrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for ULIL"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtULIL.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Handles btnPC98Browse matches this btnPC98browse method case-insensitively; the chosen file
    ''' goes to txtPC98.
    ''' </summary>
    Private Sub btnPC98browse_Click(sender As System.Object, e As System.EventArgs) Handles btnPC98Browse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for PC98 Emulator"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtPC98.Text = f.FileName
        End If
    End Sub

    ''' <summary>
    ''' Handles btnNPIIBrowse matches case-insensitively; the chosen file goes to txtNPII.
    ''' </summary>
    Private Sub btnNPIIbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnNPIIBrowse.Click
        Dim f As OpenFileDialog = New OpenFileDialog
        f.InitialDirectory = ""
        f.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        f.FilterIndex = 2
        f.RestoreDirectory = True
        f.Title = "Browsing for Neko Project II"

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtNPII.Text = f.FileName
        End If
    End Sub

    '########################################################################################################################
    'drag and drop
    Private Sub txtEoSD_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtEoSD.DragDrop
        ' GetData returns Object, and the assignment to a String array relies on implicit
        ' conversion; for FileDrop data the array holds one full path per dropped item, files and
        ' folders alike.
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        ' Each pass overwrites the box, so only the last path survives: dropping a.exe and b.exe
        ' together leaves b.exe, the later entry in the array.
        For Each fl In files
            txtEoSD.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Setting Effect to Copy is what permits the drop; when no file list is being dragged, Effect
    ''' stays None, the cursor shows no-drop and DragDrop is not raised for this box.
    ''' </summary>
    Private Sub txtEoSD_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtEoSD.DragEnter
        ' Only the presence of a file list is checked, not extensions, so a folder or
        ' non-executable is accepted here, unlike the browse dialog's default filter.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Same drop logic as txtEoSD: the last dropped path replaces txtPCB's text.
    ''' </summary>
    Private Sub txtPCB_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPCB.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtPCB.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtPCB so its DragDrop handler can run.
    ''' </summary>
    Private Sub txtPCB_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPCB.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtIN.
    ''' </summary>
    Private Sub txtIN_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtIN.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtIN.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtIN.
    ''' </summary>
    Private Sub txtIN_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtIN.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtPoFV.
    ''' </summary>
    Private Sub txtPoFV_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPoFV.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtPoFV.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtPoFV.
    ''' </summary>
    Private Sub txtPoFV_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPoFV.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtMoF.
    ''' </summary>
    Private Sub txtMoF_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtMoF.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtMoF.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtMoF.
    ''' </summary>
    Private Sub txtMoF_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtMoF.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtSA.
    ''' </summary>
    Private Sub txtSA_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtSA.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtSA.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtSA.
    ''' </summary>
    Private Sub txtSA_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtSA.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtUFO.
    ''' </summary>
    Private Sub txtUFO_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtUFO.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtUFO.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtUFO.
    ''' </summary>
    Private Sub txtUFO_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtUFO.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtTD.
    ''' </summary>
    Private Sub txtTD_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtTD.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtTD.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtTD.
    ''' </summary>
    Private Sub txtTD_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtTD.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtDDC.
    ''' </summary>
    Private Sub txtDDC_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtDDC.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtDDC.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtDDC.
    ''' </summary>
    Private Sub txtDDC_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtDDC.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtLoLK.
    ''' </summary>
    Private Sub txtLoLK_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtLoLK.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtLoLK.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtLoLK.
    ''' </summary>
    Private Sub txtLoLK_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtLoLK.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtPC98; unlike the browse dialog, a dropped .lnk keeps
    ''' the shortcut's own path, because nothing here resolves links.
    ''' </summary>
    Private Sub txtPC98_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPC98.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtPC98.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtPC98.
    ''' </summary>
    Private Sub txtPC98_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtPC98.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtNPII.
    ''' </summary>
    Private Sub txtNPII_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtNPII.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtNPII.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtNPII.
    ''' </summary>
    Private Sub txtNPII_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtNPII.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtIaMP.
    ''' </summary>
    Private Sub txtIaMP_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtIaMP.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtIaMP.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtIaMP.
    ''' </summary>
    Private Sub txtIaMP_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtIaMP.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtSWR.
    ''' </summary>
    Private Sub txtSWR_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtSWR.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtSWR.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtSWR.
    ''' </summary>
    Private Sub txtSWR_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtSWR.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtUNL.
    ''' </summary>
    Private Sub txtUNL_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtUNL.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtUNL.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtUNL.
    ''' </summary>
    Private Sub txtUNL_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtUNL.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtHM.
    ''' </summary>
    Private Sub txtHM_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtHM.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtHM.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtHM.
    ''' </summary>
    Private Sub txtHM_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtHM.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtStB.
    ''' </summary>
    Private Sub txtStB_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtStB.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtStB.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtStB.
    ''' </summary>
    Private Sub txtStB_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtStB.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtDS.
    ''' </summary>
    Private Sub txtDS_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtDS.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtDS.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtDS.
    ''' </summary>
    Private Sub txtDS_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtDS.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtGFW.
    ''' </summary>
    Private Sub txtGFW_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtGFW.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtGFW.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtGFW.
    ''' </summary>
    Private Sub txtGFW_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtGFW.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtISC.
    ''' </summary>
    Private Sub txtISC_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtISC.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtISC.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtISC.
    ''' </summary>
    Private Sub txtISC_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtISC.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Writes the last dropped path into txtULIL, replacing any typed or browsed value.
    ''' </summary>
    Private Sub txtULIL_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtULIL.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim fl As String
        For Each fl In files
            txtULIL.Text = fl
        Next
    End Sub

    ''' <summary>
    ''' Accepts file drops onto txtULIL; Copy tells the source the file stays where it is and only
    ''' its path is taken.
    ''' </summary>
    Private Sub txtULIL_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txtULIL.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    '########################################################################################################################


End Class
End Namespace
