Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Each test starts the program's main form as My.Application does, and works it through its own handlers
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Temporary headers written by this test. xUnit makes a new EditorTests for each test and
    ''' calls Dispose after it, so each test deletes its own files.
    ''' </summary>
    Private ReadOnly Files As New List(Of String)

    'Starts frmMain's default instance with Args as the program's command line
    Private Function Start(ByVal ParamArray Args() As String) As frmMain
        ' The command line My.Application exposes sits behind a non-public property, reached by
        ' reflection, so the form made next sees Args as the program's arguments.
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .SetValue(Global.Spell_Editor.My.MyProject.Application, New ReadOnlyCollection(Of String)(Args))
        ' Setting a My.Forms default instance to Nothing disposes it, so the read on the next line
        ' builds a fresh frmMain that loads with the new command line.
        Global.Spell_Editor.My.MyProject.Forms.frmMain = Nothing
        Dim Form As frmMain = Global.Spell_Editor.My.MyProject.Forms.frmMain
        Form.Show()
        Return Form
    End Function

    ''' <summary>
    ''' Drops the form so the next Start makes a new one, then deletes this test's temporary
    ''' headers.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Global.Spell_Editor.My.MyProject.Forms.frmMain = Nothing
        For Each Name As String In Files
            File.Delete(Name)
        Next
    End Sub

    'A level header: 616 bytes, 4 players, allies bytes holding only each tribe's own bit
    Private Function NewHeader() As Byte()
        Dim Bytes(&H267) As Byte
        Bytes(&H58) = 4
        ' SaveHeader always sets each tribe's own bit, so a header with no alliances saves back
        ' unchanged.
        Bytes(&H5C) = &H1 : Bytes(&H5D) = &H2 : Bytes(&H5E) = &H4 : Bytes(&H5F) = &H8
        Return Bytes
    End Function

    Private Function WriteHeader(ByVal Bytes() As Byte) As String
        ' Eight hex digits of a new GUID give each file its own name in the temp folder.
        Dim Name As String = Path.Combine(Path.GetTempPath(), "levl2" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".hdr")
        File.WriteAllBytes(Name, Bytes)
        Files.Add(Name)
        Return Name
    End Function

    Private Function Save(ByVal Form As frmMain) As Byte()
        ' Runs the form's Save command and reads back the file Header names, so every test that
        ' calls this starts from a written header.
        Form.SaveToolStripMenuItem.PerformClick()
        Return File.ReadAllBytes(SpellEditor.Header.Filename)
    End Function

    Private Sub ClickIcon(ByVal Picture As PictureBox)
        ' OnMouseDown is protected, so it is called by reflection. It raises MouseDown as a left
        ' click at (5, 5) would.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(Picture, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    'Lit icons are a light colour, the grey ("g") ones plain grey
    Private Function IsLit(ByVal Picture As PictureBox) As Boolean
        ' Only the red channel of the top-left pixel is compared.
        Return CType(Picture.Image, Bitmap).GetPixel(0, 0).R > 128
    End Function

    ''' <summary>
    ''' Example: Mask(0, 2) gives 1 Or 4 = 5.
    ''' </summary>
    Private Function Mask(ByVal ParamArray Numbers() As Integer) As UInteger
        Dim Bits As UInteger
        For Each Number As Integer In Numbers
            Bits = Bits Or (1UI << Number)
        Next
        Return Bits
    End Function

    <Fact>
    Public Sub StartWithoutArgumentShowsAnEmptyHeaderOnTheGeneralTab()
        Dim Form As frmMain = Start()

        Assert.EndsWith("""Untitled Header""", Form.Text)
        Assert.Equal(0, Form.tbcTabs.SelectedIndex)
        ' Without an argument, Filename stays Nothing and Name is 32 NULs, the length SaveHeader
        ' relies on.
        Assert.Null(SpellEditor.Header.Filename)
        Assert.Equal(New String(Chr(0), 32), SpellEditor.Header.Name)
        Assert.Equal("4", Form.cmbNumberofPlayers.Text)
        Assert.Equal("Available Spells", Form.cmbSpells.Text)
    End Sub

    <Fact>
    Public Sub StartWithHeaderArgumentFillsAllThreeTabs()
        Dim Bytes() As Byte = NewHeader()
        BitConverter.GetBytes(Mask(M_SPELL_BLAST, M_SPELL_VOLCANO)).CopyTo(Bytes, &H0)
        BitConverter.GetBytes(Mask(M_BUILDING_HUT, M_BUILDING_BALLOON_HUT)).CopyTo(Bytes, &H4)
        ' Swarm is set only in the not-charging mask at &H10.
        BitConverter.GetBytes(Mask(M_SPELL_SWARM)).CopyTo(Bytes, &H10)
        System.Text.Encoding.ASCII.GetBytes("Test Level").CopyTo(Bytes, &H38)
        Bytes(&H58) = 3
        Bytes(&H59) = 5 : Bytes(&H5A) = 200 : Bytes(&H5B) = 0
        ' Blue's and Green's bytes each hold bits 0 and 3, so only the Blue-Green pair is checked,
        ' in both chkBG and chkGB.
        Bytes(&H5C) = &H9 : Bytes(&H5F) = &H9
        ' Through BytetoType, 12 shows as "Landscape: C" and 5 as "Bank: 5".
        Bytes(&H60) = 12 : Bytes(&H61) = 5
        Bytes(&H62) = LEVEL_FLAGS_USE_FOG Or LEVEL_FLAGS_NO_GUEST
        Dim Name As String = WriteHeader(Bytes)

        Dim Form As frmMain = Start(Name)

        Assert.Contains(Path.GetFileName(Name), Form.Text)
        Assert.Equal("Test Level", Form.txtLevelName.Text.TrimEnd(Chr(0)))
        Assert.Equal("3", Form.cmbNumberofPlayers.Text)
        Assert.True(Form.chkBG.Checked And Form.chkGB.Checked)
        Assert.False(Form.chkBR.Checked Or Form.chkBY.Checked Or Form.chkRY.Checked Or Form.chkRG.Checked Or Form.chkYG.Checked)
        Assert.Equal({"5", "200", "0"}, {Form.txtRedAI.Text, Form.txtYellowAI.Text, Form.txtGreenAI.Text})
        Assert.Equal({True, False, True}, {Form.chkFog.Checked, Form.chkGod.Checked, Form.chkNoGuestSpells.Checked})
        Assert.Equal("Landscape: C", Form.cmbLandscape.Text)
        Assert.Equal("Bank: 5", Form.cmbObjectBank.Text)
        Assert.True(IsLit(Form.imgBlast) And IsLit(Form.imgVolcano))
        ' The Available list is drawn on start, so Swarm's icon is grey even though TempSpellsNC
        ' holds it.
        Assert.False(IsLit(Form.imgSwarm))
        Assert.True(SpellEditor.TempSpellsNC.Swarm)
        Assert.True(IsLit(Form.imgHut) And IsLit(Form.imgBalloon))
        Assert.False(IsLit(Form.imgTower))
    End Sub

    <Fact>
    Public Sub OpenReplacesWhatThePreviousHeaderShowedAndDrawsTheSelectedList()
        Dim First() As Byte = NewHeader()
        ' The first header sets every alliance bit and some flag bits, and the second sets none,
        ' so the asserts show that Open replaces rather than adds.
        First(&H5C) = &HF : First(&H5D) = &H3 : First(&H5E) = &H5 : First(&H5F) = &H9
        First(&H62) = &H13
        BitConverter.GetBytes(Mask(M_SPELL_BLAST)).CopyTo(First, &H0)
        Dim Second() As Byte = NewHeader()
        BitConverter.GetBytes(Mask(M_SPELL_ERODE)).CopyTo(Second, &H10)
        Dim Form As frmMain = Start(WriteHeader(First))
        ' List 1 is selected before opening, so Erode, set only in the second header's &H10 mask,
        ' being lit shows the redraw keeps the selected list.
        Form.cmbSpells.SelectedIndex = 1

        'What the Open handler does once its dialog returns a file
        Dim Name As String = WriteHeader(Second)
        SpellEditor.OpenHeader(Name)
        Form.SetAfterOpen()

        Assert.Contains(Path.GetFileName(Name), Form.Text)
        Assert.False(Form.chkBR.Checked Or Form.chkBY.Checked Or Form.chkBG.Checked)
        Assert.False(Form.chkFog.Checked Or Form.chkGod.Checked Or Form.chkNoGuestSpells.Checked)
        Assert.True(IsLit(Form.imgErode))
        Assert.False(IsLit(Form.imgBlast))
        Assert.False(SpellEditor.TempSpellsA.Blast)
    End Sub

    <Fact>
    Public Sub NewGoesBackToTheEmptyHeader()
        Dim Bytes() As Byte = NewHeader()
        BitConverter.GetBytes(Mask(M_SPELL_BLAST)).CopyTo(Bytes, &H0)
        BitConverter.GetBytes(Mask(M_BUILDING_HUT)).CopyTo(Bytes, &H4)
        ' A spell, a hut, a script and a landscape are set so that each reset is visible after
        ' New.
        Bytes(&H59) = 9 : Bytes(&H60) = 3
        Dim Form As frmMain = Start(WriteHeader(Bytes))

        Form.NewToolStripMenuItem.PerformClick()

        Assert.EndsWith("""Untitled Header""", Form.Text)
        Assert.Null(SpellEditor.Header.Filename)
        Assert.Equal(New String(Chr(0), 512), SpellEditor.Header.Markers)
        Assert.Equal(New SpellEditor.Spells, SpellEditor.TempSpellsA)
        Assert.Equal(New SpellEditor.Buildings, SpellEditor.TempHuts)
        Assert.False(IsLit(Form.imgBlast) Or IsLit(Form.imgHut))
        Assert.Equal("0", Form.txtRedAI.Text)
        Assert.Equal("Landscape: 0", Form.cmbLandscape.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesWhatTheWindowShowsAtItsOffsets()
        Dim Form As frmMain = Start(WriteHeader(NewHeader()))
        Form.txtLevelName.Text = "Saved"
        Form.cmbNumberofPlayers.Text = "2"
        Form.txtRedAI.Text = "7" : Form.txtYellowAI.Text = "8" : Form.txtGreenAI.Text = "9"
        Form.chkGod.Checked = True

        Dim Bytes() As Byte = Save(Form)

        Assert.Equal(616, Bytes.Length)
        ' SaveHeader pads the five letters of "Saved" to 32 with 27 NULs.
        Assert.Equal("Saved" & New String(Chr(0), 27), System.Text.Encoding.ASCII.GetString(Bytes, &H38, 32))
        Assert.Equal(New Byte() {2, 7, 8, 9}, Bytes.Skip(&H58).Take(4).ToArray())
        ' NewHeader's flags byte is zero, so only the bit for the God check box is set.
        Assert.Equal(LEVEL_FLAGS_SHAMAN_OMNI, CInt(Bytes(&H62)))
    End Sub

    <Fact>
    Public Sub OpenThenSaveGivesIdenticalBytes()
        Dim Bytes(&H267) As Byte
        For I As Integer = 0 To Bytes.Length - 1
            ' A varying pattern fills every byte, including bytes with no control, so any byte
            ' Save rebuilt wrongly would make the arrays differ.
            Bytes(I) = CByte((I * 37 + 11) And &HFF)
        Next
        Bytes(&H50) = 0                                         'the name's NUL, with more bytes after it
        Bytes(&H58) = 2
        ' These allies bytes are symmetric and hold each tribe's own bit, so AllyByte rebuilds
        ' them. Blue &HA3 keeps &HA0, adds 1 for itself and 2 for BR. Green &HF8 keeps &HF0 plus
        ' its own 8, since BG, RG and YG are clear.
        Bytes(&H5C) = &HA3 : Bytes(&H5D) = &H53 : Bytes(&H5E) = &H4 : Bytes(&H5F) = &HF8
        ' 35 and 6 go out and back through "Landscape: Z" and "Bank: 6".
        Bytes(&H60) = 35 : Bytes(&H61) = 6
        Dim Form As frmMain = Start(WriteHeader(Bytes))

        Assert.Equal(Bytes, Save(Form))
    End Sub

    <Fact>
    Public Sub SpellAndBuildingIconsSwitchTheSelectedListAndReachSave()
        Dim Form As frmMain = Start(WriteHeader(NewHeader()))
        Form.tbcTabs.SelectedIndex = 1

        ' Blast is clicked while the Available list is drawn. Once list 1 is selected, Blast shows
        ' grey, and Volcano goes to the not-charging list.
        ClickIcon(Form.imgBlast)
        Assert.True(IsLit(Form.imgBlast))
        Form.cmbSpells.SelectedIndex = 1
        Assert.False(IsLit(Form.imgBlast))
        ClickIcon(Form.imgVolcano)
        ClickIcon(Form.imgTemple)
        ' Two clicks toggle Hut on and off again.
        ClickIcon(Form.imgHut) : ClickIcon(Form.imgHut)
        Dim Bytes() As Byte = Save(Form)

        Assert.Equal(Mask(M_SPELL_BLAST), BitConverter.ToUInt32(Bytes, &H0))
        Assert.Equal(Mask(M_SPELL_VOLCANO), BitConverter.ToUInt32(Bytes, &H10))
        Assert.Equal(Mask(M_BUILDING_TEMPLE), BitConverter.ToUInt32(Bytes, &H4))
        Assert.True(IsLit(Form.imgTemple))
        Assert.False(IsLit(Form.imgHut))
    End Sub

    <Fact>
    Public Sub PresetsSetIconsAndWhatIsSavedAndKeepBitsWithNoIcon()
        ' These bits are expected to stay through both presets, because no icon changes them.
        Dim NoIcon As UInteger = Mask(0, 1, 18, 20, 31)
        Dim Bytes() As Byte = NewHeader()
        BitConverter.GetBytes(NoIcon Or Mask(M_SPELL_SWAMP)).CopyTo(Bytes, &H0)
        BitConverter.GetBytes(Mask(0, 2, M_BUILDING_SPY_TRAIN)).CopyTo(Bytes, &H4)
        Dim Form As frmMain = Start(WriteHeader(Bytes))
        Form.tbcTabs.SelectedIndex = 1

        Form.btnAllOff.PerformClick()
        Assert.False(IsLit(Form.imgSwamp) Or IsLit(Form.imgSpy))
        Dim Saved() As Byte = Save(Form)
        Assert.Equal(NoIcon, BitConverter.ToUInt32(Saved, &H0))
        Assert.Equal(Mask(0, 2), BitConverter.ToUInt32(Saved, &H4))

        ' All On is pressed with the Available list selected and btnMPDefault with list 1. So the
        ' expected &H0 mask holds every icon bit, while &H10 and the building mask come from the
        ' preset.
        Form.btnAllOn.PerformClick()
        Assert.True(IsLit(Form.imgSwamp) And IsLit(Form.imgBalloon))
        Form.cmbSpells.SelectedIndex = 1
        Form.btnMPDefault.PerformClick()
        Assert.False(IsLit(Form.imgSwamp) Or IsLit(Form.imgTemple))
        Saved = Save(Form)
        Assert.Equal(NoIcon Or Mask(2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 19), BitConverter.ToUInt32(Saved, &H0))
        Assert.Equal(Mask(2, 3, 4, 5, 8, 9, 10, 12, 14, 15, 16, 17), BitConverter.ToUInt32(Saved, &H10))
        Assert.Equal(Mask(0, 2, 1, 4, 7, 8), BitConverter.ToUInt32(Saved, &H4))
    End Sub

    <Fact>
    Public Sub AlliesGridStaysSymmetricAndSavesEachTribesOwnBit()
        Dim Bytes() As Byte = NewHeader()
        ' All four allies bytes start at zero, so any own bit in the saved bytes comes from
        ' SaveHeader alone.
        Bytes(&H5C) = 0 : Bytes(&H5D) = 0 : Bytes(&H5E) = 0 : Bytes(&H5F) = 0
        Dim Form As frmMain = Start(WriteHeader(Bytes))

        ' Each pair has one check box in each tribe's row, and the two follow each other.
        Form.chkBR.Checked = True
        Assert.True(Form.chkRB.Checked)
        Form.chkGY.Checked = True
        Assert.True(Form.chkYG.Checked)
        Form.chkRB.Checked = False
        Assert.False(Form.chkBR.Checked)
        Form.chkBG.Checked = True
        Dim Saved() As Byte = Save(Form)

        ' The end state has BG and YG on and BR off. So Blue gets 1 + 8 = &H9, Red its own &H2,
        ' Yellow 4 + 8 = &HC and Green 1 + 4 + 8 = &HD.
        Assert.Equal(New Byte() {&H9, &H2, &HC, &HD}, Saved.Skip(&H5C).Take(4).ToArray())
    End Sub

    <Fact>
    Public Sub AIScriptBoxesTakeDigitsOnlyAndClampTo255()
        Dim Form As frmMain = Start(WriteHeader(NewHeader()))
        ' OnKeyPress is protected, so it is reached by reflection. Handled set to True means the
        ' key is refused.
        Dim KeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim Letter As New KeyPressEventArgs("a"c), Digit As New KeyPressEventArgs("7"c), Unknown As New KeyPressEventArgs("?"c)
        KeyPress.Invoke(Form.txtGreenAI, New Object() {Letter})
        KeyPress.Invoke(Form.txtGreenAI, New Object() {Digit})
        KeyPress.Invoke(Form.txtGreenAI, New Object() {Unknown})

        ' Text set directly skips the key filter; "300" is expected to become "255", and "" and
        ' "?" to become "0".
        Form.txtRedAI.Text = "300"
        Form.txtYellowAI.Text = ""
        Form.txtGreenAI.Text = "?"

        Assert.True(Letter.Handled)
        Assert.False(Digit.Handled Or Unknown.Handled)
        Assert.Equal("255", Form.txtRedAI.Text)
        Assert.Equal("0", Form.txtYellowAI.Text)
        Assert.Equal("0", Form.txtGreenAI.Text)
        ' Save writes the clamped 255 at Red's script offset &H59.
        Assert.Equal(255, CInt(Save(Form)(&H59)))
    End Sub

    <Fact>
    Public Sub FlagsMapToTheirBitsAndOtherFlagBitsAreKept()
        Dim Bytes() As Byte = NewHeader()
        ' &H85 is expected to show only Fog checked. After the changes, the saved byte keeps the
        ' bits no check box owns.
        Bytes(&H62) = &H85
        Dim Form As frmMain = Start(WriteHeader(Bytes))

        Assert.Equal({True, False, False}, {Form.chkFog.Checked, Form.chkGod.Checked, Form.chkNoGuestSpells.Checked})
        Form.chkFog.Checked = False
        Form.chkNoGuestSpells.Checked = True

        Assert.Equal(&H94, CInt(Save(Form)(&H62)))
    End Sub

    <Fact>
    Public Sub LandscapeAndObjectBankChoicesShowAndSave()
        Dim Form As frmMain = Start(WriteHeader(NewHeader()))
        Form.tbcTabs.SelectedIndex = 2
        ' Images are cleared first, so non-null images afterwards show that the choices redrew
        ' them.
        Form.imgLandscape.Image = Nothing
        Form.imgObjectBank.Image = Nothing

        Form.cmbLandscape.SelectedItem = "Landscape: Z"
        ' TypetoByte takes the last character: "Z" gives 35 and "7" gives 7.
        Form.cmbObjectBank.SelectedItem = "Bank: 7"
        Dim Bytes() As Byte = Save(Form)

        Assert.NotNull(Form.imgLandscape.Image)
        Assert.NotNull(Form.imgObjectBank.Image)
        Assert.Equal(New Byte() {35, 7}, Bytes.Skip(&H60).Take(2).ToArray())
    End Sub

    <Fact>
    Public Sub SwitchingTabsResizesTheWindowToFitTheTab()
        Dim Form As frmMain = Start()
        ' A tab fits when every control's right and bottom edges lie inside its page's client
        ' area.
        Dim Fits = Function(Page As TabPage) Page.Controls.Cast(Of Control)().All( _
            Function(C) C.Right <= Page.ClientSize.Width And C.Bottom <= Page.ClientSize.Height)

        Assert.True(Fits(Form.tabGeneral))
        Form.tbcTabs.SelectedIndex = 1
        Assert.True(Fits(Form.tabSpellsHuts))
        Dim Tall As Integer = Form.Height
        Form.tbcTabs.SelectedIndex = 2
        Assert.True(Fits(Form.tabStyle))
        ' The style tab is expected to need less height than the spells tab, so the window
        ' shrinks.
        Assert.True(Form.Height < Tall)
    End Sub

    <Fact>
    Public Sub AboutBoxOpensAndClosesWithOK()
        Dim Form As frmMain = Start()
        Dim About As frmAbout = Global.Spell_Editor.My.MyProject.Forms.frmAbout
        Dim Shown As Boolean, Title As String = Nothing
        ' A Windows Forms Timer ticks on the UI thread's message loop. So while the About box is
        ' open from the menu click, the tick runs, records its state and presses OK.
        Dim Timer As New Timer With {.Interval = 200}
        AddHandler Timer.Tick, Sub()
                                   Timer.Stop()
                                   Shown = About.Visible
                                   Title = About.lblTitle.Text
                                   About.btnOK.PerformClick()
                               End Sub
        Timer.Start()

        Form.AboutToolStripMenuItem.PerformClick()

        Assert.True(Shown)
        Assert.Equal(Global.Spell_Editor.My.MyProject.Application.Info.Title, Title)
        ' After OK, the box is no longer visible.
        Assert.False(About.Visible)
    End Sub

    <Fact>
    Public Sub HelpFindsACompiledHelpFileInTheProgramsFolder()
        ' The help file is looked for beside the program. A compiled HTML Help file begins with
        ' the ASCII signature ITSF, which the second check reads.
        Dim Name As String = Global.Spell_Editor.My.MyProject.Application.Info.DirectoryPath & "\help.chm"

        Assert.True(Global.Spell_Editor.My.MyProject.Computer.FileSystem.FileExists(Name))
        Assert.Equal("ITSF", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(Name), 0, 4))
    End Sub
End Class
