''' <summary>
''' Drives the editor's single window: it keeps a header record and three working sets of flags in
''' SpellEditor, shows them in the controls, and hands them back for saving. A file is loaded in two
''' steps, first SpellEditor.OpenHeader and then SetAfterOpen, which copies the header into the text
''' boxes, check boxes, pictures and working sets; both the startup path and the Open menu use that
''' order. A click on a spell or building picture flips one flag in the working set that cmbSpells
''' selects and redraws it through SpellEditor.SetSpells or SetBuildings. The alliance check boxes
''' keep each colour pair symmetric, and the script boxes hold whole numbers from 0 to 255. Load and
''' the New menu reset the same shared state in the same way, and Save writes through
''' SpellEditor.SaveHeader, asking for a path when none is known.
''' </summary>
Public Class frmMain
    'This is the Main Form

    'Window Sizes for each Tab, room for controls that the runtime's font scales up (7x14 px under Mono against the designed 6x13)
    Private GeneralSize As System.Drawing.Size = New System.Drawing.Size(330, 327)
    ''' <summary>
    ''' Height 455 is 128 px more than the other two tabs; tbcTabs_SelectedIndexChanged applies it
    ''' when tab index 1 is selected.
    ''' </summary>
    Private SpellsHutsSize As System.Drawing.Size = New System.Drawing.Size(330, 455)
    ''' <summary>
    ''' Same size as GeneralSize; applied when tab index 2 is selected.
    ''' </summary>
    Private StyleSize As System.Drawing.Size = New System.Drawing.Size(330, 327)

    ''' <summary>
    ''' Resets the shared SpellEditor state to an empty header, then opens a file only when one is
    ''' passed on the command line. The reset here mirrors NewToolStripMenuItem_Click step for step,
    ''' so a change to the defaults belongs in both places.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'On Startup
        'Set the Form Size
        Me.Size = GeneralSize
        'Clear Temp Variables
        SpellEditor.TempSpellsA = New SpellEditor.Spells
        SpellEditor.TempSpellsNC = New SpellEditor.Spells
        SpellEditor.TempHuts = New SpellEditor.Buildings
        'Set Default Values for Combo boxes and Textboxes
        cmbNumberofPlayers.Text = "4"
        ' The spell handlers read this text to choose a working set, and any text other than
        ' exactly "Available Spells" selects the not-charging set, so this default makes the first
        ' spell clicks edit TempSpellsA.
        cmbSpells.Text = "Available Spells"
        cmbLandscape.Text = "Landscape: 0"
        cmbObjectBank.Text = "Bank: 0"
        ' The Integer 0 is converted implicitly to the text "0"; the assignment raises
        ' txtRedAI_TextChanged, which reads 0 and leaves the text as it is.
        txtRedAI.Text = 0
        txtYellowAI.Text = 0
        txtGreenAI.Text = 0

        ' A fresh HDRFile replaces any earlier header, and Filename = Nothing is what makes the
        ' first Save open the save dialog as Save As does.
        SpellEditor.Header = New SpellEditor.HDRFile
        SpellEditor.Header.Filename = Nothing
        ' The fixed-length string fields are filled with Chr(0) to 32, 32 and 512 characters, so a
        ' header that was never opened still has fields of those lengths.
        SpellEditor.Header.SpellsAvailableOnce = New String(Chr(0), 32)
        SpellEditor.Header.Name = New String(Chr(0), 32)
        SpellEditor.Header.Markers = New String(Chr(0), 512)
        ' Only the first argument is read, and any others are ignored. OpenHeader must run before
        ' SetAfterOpen, because SetAfterOpen reads the header that OpenHeader fills.
        If My.Application.CommandLineArgs.Count > 0 Then
            SpellEditor.OpenHeader(My.Application.CommandLineArgs.Item(0))
            SetAfterOpen()
        End If

    End Sub

    'The Following Event Handlers, Ensure that Allied Teams are set correctly
    Private Sub chkBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBR.CheckedChanged
        ' A CheckBox raises CheckedChanged only when its value actually changes, so each pair of
        ' handlers stops after one round. For example, checking BR sets RB, whose handler sets BR
        ' to the value it already has, and no further event fires.
        chkRB.Checked = chkBR.Checked
    End Sub

    Private Sub chkBY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBY.CheckedChanged
        chkYB.Checked = chkBY.Checked
    End Sub

    Private Sub chkBG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBG.CheckedChanged
        chkGB.Checked = chkBG.Checked
    End Sub

    Private Sub chkRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRB.CheckedChanged
        chkBR.Checked = chkRB.Checked
    End Sub

    Private Sub chkRY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRY.CheckedChanged
        chkYR.Checked = chkRY.Checked
    End Sub

    Private Sub chkRG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRG.CheckedChanged
        chkGR.Checked = chkRG.Checked
    End Sub

    Private Sub chkYB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYB.CheckedChanged
        chkBY.Checked = chkYB.Checked
    End Sub

    Private Sub chkYR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYR.CheckedChanged
        chkRY.Checked = chkYR.Checked

    End Sub

    Private Sub chkYG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYG.CheckedChanged
        chkGY.Checked = chkYG.Checked
    End Sub

    Private Sub chkGB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGB.CheckedChanged
        chkBG.Checked = chkGB.Checked
    End Sub

    Private Sub chkGR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGR.CheckedChanged
        chkRG.Checked = chkGR.Checked
    End Sub

    Private Sub chkGY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGY.CheckedChanged
        ' Last of the twelve pairing handlers. Each check box has exactly one partner, and both
        ' directions are handled, so a change can start from either box of a pair.
        chkYG.Checked = chkGY.Checked
    End Sub

    ''' <summary>
    ''' Shared by the three script boxes. IsNumeric on a single character accepts a digit, so a
    ''' minus sign cannot be typed.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRedAI.KeyPress, txtYellowAI.KeyPress, txtGreenAI.KeyPress
        'This Event Handler Only Allows Numbers, Question Mark (which represents an unknown byte), Backspace & Delete
        If IsNumeric(e.KeyChar) Or e.KeyChar = "?" Or e.KeyChar = Chr(8) Or e.KeyChar = Chr(127) Then
        Else
            ' Marking the key handled stops it from reaching the text box. Text pasted into the
            ' box does not pass through KeyPress, so it is limited only by the TextChanged
            ' handlers below.
            e.Handled = True
        End If
    End Sub

    'Ensures that the Cat. AI Textbox Values are Valid
    Private Sub txtRedAI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRedAI.TextChanged
        ' An empty box is replaced with "0". Val below reads the digits up to the first other character, so "?" gives 0.
        If txtRedAI.Text = "" Then txtRedAI.Text = 0

        Dim Value As Integer = Val(txtRedAI.Text)

        If Value < 0 Then Value = 0
        ' Example: typing "300" is clamped to 255. The write-back below changes the text and
        ' raises TextChanged once more, which reads 255 and writes the same "255", so no further
        ' event follows.
        If Value > 255 Then Value = 255

        ' Writing the number back drops leading zeros, so the "007" that SetAfterOpen formats
        ' becomes "7" here.
        txtRedAI.Text = Value
    End Sub

    'Ensures that the Cat. AI Textbox Values are Valid
    Private Sub txtYellowAI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYellowAI.TextChanged
        ' Runs the same steps as txtRedAI_TextChanged: empty becomes zero, then the value is read,
        ' clamped and written back.
        If txtYellowAI.Text = "" Then txtYellowAI.Text = 0

        Dim Value As Integer = Val(txtYellowAI.Text)

        If Value < 0 Then Value = 0
        If Value > 255 Then Value = 255

        txtYellowAI.Text = Value
    End Sub

    'Ensures that the Cat. AI Textbox Values are Valid
    Private Sub txtGreenAI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGreenAI.TextChanged
        ' The three script handlers are identical, so a change to the accepted range must be made
        ' in each of them.
        If txtGreenAI.Text = "" Then txtGreenAI.Text = 0

        Dim Value As Integer = Val(txtGreenAI.Text)

        If Value < 0 Then Value = 0
        If Value > 255 Then Value = 255

        txtGreenAI.Text = Value
    End Sub

    ''' <summary>
    ''' Maps one character to a landscape picture: the digits 0 to 9 and the capitals A to Z each
    ''' have their own resource, and any other character falls back to l0. Callers pass either the
    ''' last character of cmbLandscape's text or the result of SpellEditor.BytetoType.
    ''' </summary>
    Public Sub SetLandscape(ByVal Type As Char)
        'Passed A char, it will display the relevant landscape
        Select Case Type
            Case "0"
                imgLandscape.Image = My.Resources.l0
            Case "1"
                imgLandscape.Image = My.Resources.l1
            Case "2"
                imgLandscape.Image = My.Resources.l2
            Case "3"
                imgLandscape.Image = My.Resources.l3
            Case "4"
                imgLandscape.Image = My.Resources.l4
            Case "5"
                imgLandscape.Image = My.Resources.l5
            Case "6"
                imgLandscape.Image = My.Resources.l6
            Case "7"
                imgLandscape.Image = My.Resources.l7
            Case "8"
                imgLandscape.Image = My.Resources.l8
            Case "9"
                imgLandscape.Image = My.Resources.l9
            Case "A"
                imgLandscape.Image = My.Resources.la
            Case "B"
                imgLandscape.Image = My.Resources.lb
            Case "C"
                imgLandscape.Image = My.Resources.lc
            Case "D"
                imgLandscape.Image = My.Resources.ld
            Case "E"
                imgLandscape.Image = My.Resources.le
            Case "F"
                imgLandscape.Image = My.Resources.lf
            Case "G"
                imgLandscape.Image = My.Resources.lg
            Case "H"
                imgLandscape.Image = My.Resources.lh
            Case "I"
                imgLandscape.Image = My.Resources.li
            Case "J"
                imgLandscape.Image = My.Resources.lj
            Case "K"
                imgLandscape.Image = My.Resources.lk
            Case "L"
                imgLandscape.Image = My.Resources.ll
            Case "M"
                imgLandscape.Image = My.Resources.lm
            Case "N"
                imgLandscape.Image = My.Resources.ln
            Case "O"
                imgLandscape.Image = My.Resources.lo
            Case "P"
                imgLandscape.Image = My.Resources.lp
            Case "Q"
                imgLandscape.Image = My.Resources.lq
            Case "R"
                imgLandscape.Image = My.Resources.lr
            Case "S"
                imgLandscape.Image = My.Resources.ls
            Case "T"
                imgLandscape.Image = My.Resources.lt
            Case "U"
                imgLandscape.Image = My.Resources.lu
            Case "V"
                imgLandscape.Image = My.Resources.lv
            Case "W"
                imgLandscape.Image = My.Resources.lw
            Case "X"
                imgLandscape.Image = My.Resources.lx
            Case "Y"
                imgLandscape.Image = My.Resources.ly
            Case "Z"
                imgLandscape.Image = My.Resources.lz
            ' An unmatched character shows the same picture as "0" instead of leaving the previous
            ' picture in place.
            Case Else
                imgLandscape.Image = My.Resources.l0
        End Select
    End Sub

    ''' <summary>
    ''' Only "0" and "2" to "7" have their own object bank pictures, and "1", letters and every
    ''' other character show o00, the same as "0". For example, "Bank: 1" passes "1" and shows o00.
    ''' </summary>
    Public Sub SetObjectBank(ByVal Type As Char)
        'Passed A char, it will display the relevant Object Bank
        Select Case Type
            Case "0"
                imgObjectBank.Image = My.Resources.o00
            Case "2"
                imgObjectBank.Image = My.Resources.o02
            Case "3"
                imgObjectBank.Image = My.Resources.o03
            Case "4"
                imgObjectBank.Image = My.Resources.o04
            Case "5"
                imgObjectBank.Image = My.Resources.o05
            Case "6"
                imgObjectBank.Image = My.Resources.o06
            Case "7"
                imgObjectBank.Image = My.Resources.o07
            Case Else
                imgObjectBank.Image = My.Resources.o00
        End Select
    End Sub

    ''' <summary>
    ''' Copies the header that SpellEditor.OpenHeader has just loaded into every control, so it must
    ''' run after OpenHeader and before any edit.
    ''' </summary>
    Public Sub SetAfterOpen()
        'Add Title to Form
        Me.Text = "Populous Spell Editor - """ & FileTitle(SpellEditor.Header.Filename) & """"
        'General Information
        txtLevelName.Text = SpellEditor.Header.Name
        cmbNumberofPlayers.Text = SpellEditor.Header.NumberofPlayers
        '
        chkBR.Checked = SpellEditor.Header.Allies.BR
        chkBY.Checked = SpellEditor.Header.Allies.BY
        chkBG.Checked = SpellEditor.Header.Allies.BG
        chkRY.Checked = SpellEditor.Header.Allies.RY
        chkRG.Checked = SpellEditor.Header.Allies.RG
        chkYG.Checked = SpellEditor.Header.Allies.YG
        '
        txtRedAI.Text = Format(SpellEditor.Header.RedScript, "000")
        txtYellowAI.Text = Format(SpellEditor.Header.YellowScript, "000")
        txtGreenAI.Text = Format(SpellEditor.Header.GreenScript, "000")
        '
        chkFog.Checked = SpellEditor.Header.Flags.Fog
        chkGod.Checked = SpellEditor.Header.Flags.God
        chkNoGuestSpells.Checked = SpellEditor.Header.Flags.NoGuestSpells
        'Style
        cmbLandscape.Text = "Landscape: " & SpellEditor.BytetoType(SpellEditor.Header.Landscape)
        SetLandscape(SpellEditor.BytetoType(SpellEditor.Header.Landscape))
        '
        cmbObjectBank.Text = "Bank: " & SpellEditor.BytetoType(SpellEditor.Header.TreeStyle)
        SetObjectBank(SpellEditor.BytetoType(SpellEditor.Header.TreeStyle))
        'Set Spells
        SpellEditor.TempSpellsA = SpellEditor.Header.AvailableSpells
        SpellEditor.TempSpellsNC = SpellEditor.Header.SpellsNotCharging
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.SetSpells(SpellEditor.Header.AvailableSpells, False)
        Else
            SpellEditor.SetSpells(SpellEditor.Header.SpellsNotCharging, True)
        End If
        'Set Buildings
        SpellEditor.SetBuildings(SpellEditor.Header.AvailableHuts)
    End Sub

    ''' <summary>
    ''' Returns the text after the last backslash. For "C:\Pop\levl2001.hdr", LastIndexOf gives 6,
    ''' so Substring(7, 19 - 6 - 1) yields "levl2001.hdr". With no backslash, LastIndexOf is -1 and
    ''' the whole name is returned; forward slashes are not treated as separators.
    ''' </summary>
    Private Function FileTitle(ByVal Filename As String)
        Return Filename.Substring(Filename.LastIndexOf("\") + 1, Filename.Length - Filename.LastIndexOf("\") - 1)
    End Function

    ''' <summary>
    ''' The combo items end in their type character, so the last character of the text, for example
    ''' "B" from "Landscape: B", picks the picture.
    ''' </summary>
    Private Sub cmbLandscape_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLandscape.SelectedIndexChanged
        SetLandscape(cmbLandscape.Text.Substring(cmbLandscape.Text.Length - 1, 1))
    End Sub

    ''' <summary>
    ''' Uses the same last-character rule, so "Bank: 5" shows o05.
    ''' </summary>
    Private Sub cmbObjectBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbObjectBank.SelectedIndexChanged
        SetObjectBank(cmbObjectBank.Text.Substring(cmbObjectBank.Text.Length - 1, 1))
    End Sub

    ''' <summary>
    ''' Switching lists only redraws from the working sets and changes no flag, so edits made to one
    ''' list are kept while the other list is shown.
    ''' </summary>
    Private Sub cmbSpells_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpells.SelectedIndexChanged
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        'Clear Temp Variables
        SpellEditor.TempSpellsA = New SpellEditor.Spells
        SpellEditor.TempSpellsNC = New SpellEditor.Spells
        SpellEditor.TempHuts = New SpellEditor.Buildings
        'Set Default Values for Combo boxes and Textboxes
        cmbNumberofPlayers.Text = "4"
        cmbSpells.Text = "Available Spells"
        cmbLandscape.Text = "Landscape: 0"
        cmbObjectBank.Text = "Bank: 0"
        txtRedAI.Text = 0
        txtYellowAI.Text = 0
        txtGreenAI.Text = 0

        ' The header is cleared just below, and Save later checks its Filename to decide whether
        ' to ask for a path, so this title matches the name the save dialog suggests.
        Me.Text = "Populous Spell Editor - ""Untitled Header"""
        'Clear Header
        SpellEditor.Header = New SpellEditor.HDRFile
        SpellEditor.Header.Filename = Nothing
        ' Uses the same Chr(0)-filled lengths as in frmMain_Load.
        SpellEditor.Header.SpellsAvailableOnce = New String(Chr(0), 32)
        SpellEditor.Header.Name = New String(Chr(0), 32)
        SpellEditor.Header.Markers = New String(Chr(0), 512)
        'Clear Spells and Huts
        SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    ''' <summary>
    ''' The file is read only when the dialog returns OK; cancelling leaves the current header and
    ''' controls untouched.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim OpenFile As New OpenFileDialog
        OpenFile.InitialDirectory = POP_DIR
        ' There are two filter entries, and the first, limited to names starting with levl2, is
        ' the one selected when the dialog opens.
        OpenFile.Filter = "Populous Header Files (levl2*.hdr)|levl2*.hdr|Populous Header Files (*.hdr)|*.hdr"
        If OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            SpellEditor.OpenHeader(OpenFile.FileName)
            SetAfterOpen()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both Save and Save As, and the sender tells them apart.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveAsToolStripMenuItem.Click
        ' In Visual Basic, comparing a String to Nothing with = is also true for an empty string,
        ' so a header whose Filename is "" is treated as untitled too.
        If sender.Equals(SaveAsToolStripMenuItem) Or SpellEditor.Header.Filename = Nothing Then
            Dim SaveFile As New SaveFileDialog
            SaveFile.InitialDirectory = POP_DIR
            SaveFile.Filter = "Populous Header Files (levl2*.hdr)|levl2*.hdr|Populous Header Files (*.hdr)|*.hdr"
            If SpellEditor.Header.Filename = Nothing Then
                SaveFile.FileName = "Untitled Header"
            Else
                SaveFile.FileName = SpellEditor.Header.Filename
            End If
            ' Cancelling exits before SaveHeader, so nothing is written and the window title keeps
            ' its old name.
            If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                SpellEditor.Header.Filename = SaveFile.FileName
                Me.Text = "Populous Spell Editor - """ & FileTitle(SpellEditor.Header.Filename) & """"
            Else : Exit Sub
            End If
        End If
        ' Reached either with a filename that is already known (plain Save) or after the dialog
        ' has set one.
        SpellEditor.SaveHeader(SpellEditor.Header.Filename)
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The help file is looked for next to the executable; if it is missing, the user gets a
    ''' message and no process is started.
    ''' </summary>
    Private Sub HelpFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpFileToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\help.chm") Then
            Dim NewPro As New Process
            NewPro.StartInfo.FileName = My.Application.Info.DirectoryPath & "\help.chm"
            NewPro.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            NewPro.Start()
        Else
            ' The message shows the full path that was checked, so the user can see where the file
            ' is expected.
            MsgBox("Could not find '" & My.Application.Info.DirectoryPath & "\help.chm'", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Every spell handler follows this pattern: it flips one flag in the set that cmbSpells
    ''' selects, then redraws that whole set, passing False for the available-spells set and True
    ''' for the not-charging set. Each press of the mouse button toggles the flag once.
    ''' </summary>
    Private Sub imgBlast_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBlast.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Blast = Not SpellEditor.TempSpellsA.Blast
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Blast = Not SpellEditor.TempSpellsNC.Blast
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgConvert_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgConvert.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Convert = Not SpellEditor.TempSpellsA.Convert
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Convert = Not SpellEditor.TempSpellsNC.Convert
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgSwarm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgSwarm.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Swarm = Not SpellEditor.TempSpellsA.Swarm
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Swarm = Not SpellEditor.TempSpellsNC.Swarm
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgInvisibility_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgInvisibility.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Invisibility = Not SpellEditor.TempSpellsA.Invisibility
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Invisibility = Not SpellEditor.TempSpellsNC.Invisibility
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgMagicalShield_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMagicalShield.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.MagicalShield = Not SpellEditor.TempSpellsA.MagicalShield
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.MagicalShield = Not SpellEditor.TempSpellsNC.MagicalShield
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgLightning_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgLightning.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Lightning = Not SpellEditor.TempSpellsA.Lightning
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Lightning = Not SpellEditor.TempSpellsNC.Lightning
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgLandbridge_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgLandbridge.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Landbridge = Not SpellEditor.TempSpellsA.Landbridge
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Landbridge = Not SpellEditor.TempSpellsNC.Landbridge
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgHypnotise_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgHypnotise.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Hypnotise = Not SpellEditor.TempSpellsA.Hypnotise
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Hypnotise = Not SpellEditor.TempSpellsNC.Hypnotise
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgTornado_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgTornado.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Tornado = Not SpellEditor.TempSpellsA.Tornado
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Tornado = Not SpellEditor.TempSpellsNC.Tornado
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgSwamp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgSwamp.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Swamp = Not SpellEditor.TempSpellsA.Swamp
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Swamp = Not SpellEditor.TempSpellsNC.Swamp
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgFlatten_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgFlatten.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Flatten = Not SpellEditor.TempSpellsA.Flatten
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Flatten = Not SpellEditor.TempSpellsNC.Flatten
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgEarthquake_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgEarthquake.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Earthquake = Not SpellEditor.TempSpellsA.Earthquake
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Earthquake = Not SpellEditor.TempSpellsNC.Earthquake
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgErode_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgErode.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Erode = Not SpellEditor.TempSpellsA.Erode
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Erode = Not SpellEditor.TempSpellsNC.Erode
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgFirestorm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgFirestorm.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Firestorm = Not SpellEditor.TempSpellsA.Firestorm
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Firestorm = Not SpellEditor.TempSpellsNC.Firestorm
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgAngelofDeath_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgAngelofDeath.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.AngelofDeath = Not SpellEditor.TempSpellsA.AngelofDeath
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.AngelofDeath = Not SpellEditor.TempSpellsNC.AngelofDeath
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgVolcano_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgVolcano.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.Volcano = Not SpellEditor.TempSpellsA.Volcano
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.Volcano = Not SpellEditor.TempSpellsNC.Volcano
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    Private Sub imgGhostArmy_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgGhostArmy.MouseDown
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.TempSpellsA.GhostArmy = Not SpellEditor.TempSpellsA.GhostArmy
            SpellEditor.SetSpells(SpellEditor.TempSpellsA, False)
        Else
            SpellEditor.TempSpellsNC.GhostArmy = Not SpellEditor.TempSpellsNC.GhostArmy
            SpellEditor.SetSpells(SpellEditor.TempSpellsNC, True)
        End If
    End Sub

    ''' <summary>
    ''' Buildings have a single working set, TempHuts, whatever cmbSpells shows, so each building
    ''' click flips one flag there and redraws all the buildings.
    ''' </summary>
    Private Sub imgHut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgHut.MouseDown
        SpellEditor.TempHuts.Hut = Not SpellEditor.TempHuts.Hut
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgTower_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgTower.MouseDown
        SpellEditor.TempHuts.Tower = Not SpellEditor.TempHuts.Tower
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgWarrior_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgWarrior.MouseDown
        SpellEditor.TempHuts.Warrior = Not SpellEditor.TempHuts.Warrior
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgTemple_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgTemple.MouseDown
        SpellEditor.TempHuts.Temple = Not SpellEditor.TempHuts.Temple
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgSpy_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgSpy.MouseDown
        SpellEditor.TempHuts.Spy = Not SpellEditor.TempHuts.Spy
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgFirewarrior_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgFirewarrior.MouseDown
        SpellEditor.TempHuts.Firewarrior = Not SpellEditor.TempHuts.Firewarrior
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgBoat_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBoat.MouseDown
        SpellEditor.TempHuts.Boat = Not SpellEditor.TempHuts.Boat
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    Private Sub imgBalloon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBalloon.MouseDown
        SpellEditor.TempHuts.Balloon = Not SpellEditor.TempHuts.Balloon
        SpellEditor.SetBuildings(SpellEditor.TempHuts)
    End Sub

    ''' <summary>
    ''' Indexes 0 to 2 each have their own size, and any other index leaves the window as it is.
    ''' </summary>
    Private Sub tbcTabs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcTabs.SelectedIndexChanged
        Select Case tbcTabs.SelectedIndex
            Case 0
                Me.Size = GeneralSize
            Case 1
                Me.Size = SpellsHutsSize
            Case 2
                Me.Size = StyleSize
        End Select
    End Sub

    ''' <summary>
    ''' Draws freshly constructed Spells and Buildings objects, with no flags set by this code, into
    ''' the spell list that cmbSpells selects and into the building row.
    ''' </summary>
    Private Sub btnAllOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOff.Click
        Dim TSpells As New SpellEditor.Spells, THuts As New SpellEditor.Buildings
        ' The flag passed matches the list in view: False for available spells, True for spells
        ' not charging.
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.SetSpells(TSpells, False)
        Else
            SpellEditor.SetSpells(TSpells, True)
        End If
        SpellEditor.SetBuildings(THuts)
    End Sub

    ''' <summary>
    ''' Sets the seventeen spell flags and eight building flags named here to True and draws them,
    ''' with the spells going into whichever list cmbSpells shows.
    ''' </summary>
    Private Sub btnAllOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOn.Click
        Dim TSpells As New SpellEditor.Spells, THuts As New SpellEditor.Buildings
        TSpells.Blast = True : TSpells.Convert = True : TSpells.Swarm = True : TSpells.Invisibility = True : _
            TSpells.MagicalShield = True : TSpells.Lightning = True : TSpells.Landbridge = True : _
            TSpells.Hypnotise = True : TSpells.Tornado = True : TSpells.Swamp = True : TSpells.Flatten = True : _
            TSpells.Earthquake = True : TSpells.Erode = True : TSpells.Firestorm = True : TSpells.AngelofDeath = True : _
            TSpells.Volcano = True : TSpells.GhostArmy = True
        THuts.Hut = True : THuts.Tower = True : THuts.Warrior = True : THuts.Temple = True : THuts.Spy = True : _
            THuts.Firewarrior = True : THuts.Boat = True : THuts.Balloon = True
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.SetSpells(TSpells, False)
        Else
            SpellEditor.SetSpells(TSpells, True)
        End If
        SpellEditor.SetBuildings(THuts)
    End Sub

    ''' <summary>
    ''' A narrower preset: it sets twelve spells, leaving out Invisibility, MagicalShield,
    ''' Hypnotise, Swamp and AngelofDeath, and four buildings, leaving out Temple, Spy, Boat and
    ''' Balloon.
    ''' </summary>
    Private Sub btnMPDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMPDefault.Click
        Dim TSpells As New SpellEditor.Spells, THuts As New SpellEditor.Buildings
        TSpells.Blast = True : TSpells.Convert = True : TSpells.Swarm = True : TSpells.Lightning = True : _
            TSpells.Landbridge = True : TSpells.Tornado = True : TSpells.Flatten = True : TSpells.Earthquake = True : _
            TSpells.Erode = True : TSpells.Firestorm = True : TSpells.Volcano = True : TSpells.GhostArmy = True
        THuts.Hut = True : THuts.Tower = True : THuts.Warrior = True : THuts.Firewarrior = True
        If cmbSpells.Text = "Available Spells" Then
            SpellEditor.SetSpells(TSpells, False)
        Else
            SpellEditor.SetSpells(TSpells, True)
        End If
        SpellEditor.SetBuildings(THuts)
    End Sub
End Class
