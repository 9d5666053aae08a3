''' <summary>
''' OpenHeader turns a 616-byte level header file into the shared Header and keeps its raw bytes.
''' SaveHeader starts from those bytes, takes in the controls on frmMain and the working lists, and
''' overwrites only the fields and bits it knows. SetSpells and SetBuildings draw the icons and make
''' the drawn list the working copy, so SaveHeader writes whatever was last passed to them. The mask
''' helpers map 32-bit masks to Boolean structures bit by bit. BytetoType and TypetoByte link the
''' landscape and object-bank bytes to the character that ends their combo texts.
''' </summary>
Module SpellEditor
    'Holds the Header being edited, Reads and Writes Header Files and Draws the Spell & Building Icons

    Public Structure Spells
        ''' <summary>
        ''' Each field mirrors one bit of a 32-bit mask, picked by the matching M_SPELL_ constant.
        ''' The one structure serves both the available list at &amp;H0 and the not-charging list at
        ''' &amp;H10.
        ''' </summary>
        Public Blast As Boolean
        Public Lightning As Boolean
        Public Tornado As Boolean
        Public Swarm As Boolean
        Public Invisibility As Boolean
        Public Hypnotise As Boolean
        Public Firestorm As Boolean
        Public GhostArmy As Boolean
        Public Erode As Boolean
        Public Swamp As Boolean
        Public Landbridge As Boolean
        Public AngelofDeath As Boolean
        Public Earthquake As Boolean
        Public Flatten As Boolean
        Public Volcano As Boolean
        Public Convert As Boolean
        Public MagicalShield As Boolean
    End Structure

    Public Structure Buildings
        Public Hut As Boolean
        Public Tower As Boolean
        Public Temple As Boolean
        Public Spy As Boolean
        Public Warrior As Boolean
        Public Firewarrior As Boolean
        Public Boat As Boolean
        Public Balloon As Boolean
    End Structure

    'Each Field is an Alliance of two Tribes: Blue, Red, Yellow & Green
    Public Structure Alliances
        ''' <summary>
        ''' The file has one byte per tribe, but each pair is read from the first tribe's byte only:
        ''' BR from Blue's bit 1, YG from Yellow's bit 3. SaveHeader then sets the pair in both
        ''' tribes' bytes.
        ''' </summary>
        Public BR As Boolean
        Public BY As Boolean
        Public BG As Boolean
        Public RY As Boolean
        Public RG As Boolean
        Public YG As Boolean
    End Structure

    Public Structure LevelFlags
        ''' <summary>
        ''' Each field is one bit of the flags byte at &amp;H62, chosen by a LEVEL_FLAGS_ constant.
        ''' The byte's other bits survive only through HDRFile.Bytes.
        ''' </summary>
        Public Fog As Boolean
        Public God As Boolean
        Public NoGuestSpells As Boolean
    End Structure

    ''' <summary>
    ''' File offsets are: spell mask &amp;H0, building mask &amp;H4, not-charging mask &amp;H10,
    ''' once-available text &amp;H14 (32), name &amp;H38 (32), players &amp;H58, scripts &amp;H59 to
    ''' &amp;H5B, allies &amp;H5C to &amp;H5F, landscape &amp;H60, tree style &amp;H61, flags
    ''' &amp;H62, markers &amp;H64 (512). Bytes &amp;H8 to &amp;HF, &amp;H34 to &amp;H37, &amp;H63
    ''' and &amp;H264 to &amp;H267 have no field and are kept only through Bytes.
    ''' </summary>
    Public Structure HDRFile
        Public Filename As String
        Public AvailableSpells As Spells
        Public SpellsNotCharging As Spells
        Public AvailableHuts As Buildings
        ''' <summary>
        ''' SpellsAvailableOnce and Markers have no control. They are written back as read, and
        ''' Latin1.GetBytes in SaveHeader needs them to be at least 32 and 512 characters long.
        ''' </summary>
        Public SpellsAvailableOnce As String
        Public Name As String
        Public Markers As String
        Public NumberofPlayers As Byte
        Public RedScript As Byte
        Public YellowScript As Byte
        Public GreenScript As Byte
        Public Allies As Alliances
        Public Flags As LevelFlags
        Public Landscape As Byte
        Public TreeStyle As Byte
        ''' <summary>
        ''' The 616 bytes as last read or written, so that what the editor does not show is kept.
        ''' Nothing after New, which saves as zeros.
        ''' </summary>
        Public Bytes() As Byte
    End Structure

    ''' <summary>
    ''' The one header being edited. OpenHeader replaces every field, and SaveHeader fills it from
    ''' the form before writing.
    ''' </summary>
    Public Header As HDRFile
    'Working Lists, drawn on the Spells & Huts tab and taken by SaveHeader
    Public TempSpellsA As Spells
    Public TempSpellsNC As Spells
    Public TempHuts As Buildings

    ' Text fields hold one character per byte, character code = byte value.
    Private ReadOnly Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)
    Private Const Types As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    ''' <summary>
    ''' Fills every field of Header from the file and keeps the whole array as the base for
    ''' SaveHeader. Nothing on frmMain is redrawn here; the tests follow it with SetAfterOpen. The
    ''' file must reach at least &amp;H264 bytes, the end of the markers text.
    ''' </summary>
    Public Sub OpenHeader(ByVal Filename As String)
        Dim Bytes() As Byte = My.Computer.FileSystem.ReadAllBytes(Filename)
        Header.Filename = Filename
        Header.Bytes = Bytes
        Header.AvailableSpells = ReadSpells(BitConverter.ToUInt32(Bytes, &H0))
        Header.AvailableHuts = ReadBuildings(BitConverter.ToUInt32(Bytes, &H4))
        Header.SpellsNotCharging = ReadSpells(BitConverter.ToUInt32(Bytes, &H10))
        ' A fixed count keeps NULs and whatever follows them, so the text is always 32 characters
        ' and saves back byte for byte.
        Header.SpellsAvailableOnce = Latin1.GetString(Bytes, &H14, 32)
        Header.Name = Latin1.GetString(Bytes, &H38, 32)
        Header.NumberofPlayers = Bytes(&H58)
        Header.RedScript = Bytes(&H59)
        Header.YellowScript = Bytes(&H5A)
        Header.GreenScript = Bytes(&H5B)
        'Allies: one Byte each for Blue, Red, Yellow & Green, Bit 0 = Blue ... Bit 3 = Green
        Header.Allies.BR = (Bytes(&H5C) And &H2) <> 0
        Header.Allies.BY = (Bytes(&H5C) And &H4) <> 0
        Header.Allies.BG = (Bytes(&H5C) And &H8) <> 0
        Header.Allies.RY = (Bytes(&H5D) And &H4) <> 0
        Header.Allies.RG = (Bytes(&H5D) And &H8) <> 0
        Header.Allies.YG = (Bytes(&H5E) And &H8) <> 0
        Header.Landscape = Bytes(&H60)
        Header.TreeStyle = Bytes(&H61)
        Header.Flags.Fog = (Bytes(&H62) And LEVEL_FLAGS_USE_FOG) <> 0
        Header.Flags.God = (Bytes(&H62) And LEVEL_FLAGS_SHAMAN_OMNI) <> 0
        Header.Flags.NoGuestSpells = (Bytes(&H62) And LEVEL_FLAGS_NO_GUEST) <> 0
        Header.Markers = Latin1.GetString(Bytes, &H64, 512)
    End Sub

    ''' <summary>
    ''' Takes what frmMain shows into Header, then writes the 616 bytes. Bytes and bits that the
    ''' editor has no control for keep what was read.
    ''' </summary>
    Public Sub SaveHeader(ByVal Filename As String)
        ' &H267 is the upper bound, so the array holds 616 bytes. Copying the previous bytes first
        ' lets offsets and bits with no control go back unchanged. Array.Copy takes 616 bytes, so
        ' Header.Bytes must hold at least that many.
        Dim Bytes(&H267) As Byte
        If Header.Bytes IsNot Nothing Then Array.Copy(Header.Bytes, Bytes, Bytes.Length)
        'Take the Window into the Header
        Header.AvailableSpells = TempSpellsA
        Header.SpellsNotCharging = TempSpellsNC
        Header.AvailableHuts = TempHuts
        'The Name box shows the Name up to its first NUL, so an unchanged Name keeps what follows
        If frmMain.txtLevelName.Text <> Header.Name.Split(Chr(0))(0) Then Header.Name = frmMain.txtLevelName.Text.PadRight(32, Chr(0))
        ' CByte throws on text that is not a whole number from 0 to 255, so these boxes must hold
        ' such a value when saving.
        Header.NumberofPlayers = CByte(frmMain.cmbNumberofPlayers.Text)
        Header.RedScript = CByte(frmMain.txtRedAI.Text)
        Header.YellowScript = CByte(frmMain.txtYellowAI.Text)
        Header.GreenScript = CByte(frmMain.txtGreenAI.Text)
        Header.Allies.BR = frmMain.chkBR.Checked
        Header.Allies.BY = frmMain.chkBY.Checked
        Header.Allies.BG = frmMain.chkBG.Checked
        Header.Allies.RY = frmMain.chkRY.Checked
        Header.Allies.RG = frmMain.chkRG.Checked
        Header.Allies.YG = frmMain.chkYG.Checked
        Header.Flags.Fog = frmMain.chkFog.Checked
        Header.Flags.God = frmMain.chkGod.Checked
        Header.Flags.NoGuestSpells = frmMain.chkNoGuestSpells.Checked
        ' The last character of the combo text is the key: "Landscape: C" gives "C", which
        ' TypetoByte turns into 12.
        Header.Landscape = TypetoByte(frmMain.cmbLandscape.Text.Substring(frmMain.cmbLandscape.Text.Length - 1, 1))
        Header.TreeStyle = TypetoByte(frmMain.cmbObjectBank.Text.Substring(frmMain.cmbObjectBank.Text.Length - 1, 1))
        'Write the Header into the Bytes
        BitConverter.GetBytes(WriteSpells(Header.AvailableSpells, BitConverter.ToUInt32(Bytes, &H0))).CopyTo(Bytes, &H0)
        BitConverter.GetBytes(WriteBuildings(Header.AvailableHuts, BitConverter.ToUInt32(Bytes, &H4))).CopyTo(Bytes, &H4)
        BitConverter.GetBytes(WriteSpells(Header.SpellsNotCharging, BitConverter.ToUInt32(Bytes, &H10))).CopyTo(Bytes, &H10)
        Latin1.GetBytes(Header.SpellsAvailableOnce, 0, 32, Bytes, &H14)
        Latin1.GetBytes(Header.Name, 0, 32, Bytes, &H38)
        Bytes(&H58) = Header.NumberofPlayers
        Bytes(&H59) = Header.RedScript
        Bytes(&H5A) = Header.YellowScript
        Bytes(&H5B) = Header.GreenScript
        ' Each tribe's byte gets its own bit as True and its partners from the pair fields, so a
        ' pair lands in both tribes' bytes. Example: BG alone, with zero high bits, gives Blue
        ' &H9, Red &H2, Yellow &H4, Green &H9.
        Bytes(&H5C) = AllyByte(Bytes(&H5C), True, Header.Allies.BR, Header.Allies.BY, Header.Allies.BG)
        Bytes(&H5D) = AllyByte(Bytes(&H5D), Header.Allies.BR, True, Header.Allies.RY, Header.Allies.RG)
        Bytes(&H5E) = AllyByte(Bytes(&H5E), Header.Allies.BY, Header.Allies.RY, True, Header.Allies.YG)
        Bytes(&H5F) = AllyByte(Bytes(&H5F), Header.Allies.BG, Header.Allies.RG, Header.Allies.YG, True)
        Bytes(&H60) = Header.Landscape
        Bytes(&H61) = Header.TreeStyle
        Bytes(&H62) = Bytes(&H62) And Not (LEVEL_FLAGS_USE_FOG Or LEVEL_FLAGS_SHAMAN_OMNI Or LEVEL_FLAGS_NO_GUEST)
        If Header.Flags.Fog Then Bytes(&H62) = Bytes(&H62) Or LEVEL_FLAGS_USE_FOG
        If Header.Flags.God Then Bytes(&H62) = Bytes(&H62) Or LEVEL_FLAGS_SHAMAN_OMNI
        If Header.Flags.NoGuestSpells Then Bytes(&H62) = Bytes(&H62) Or LEVEL_FLAGS_NO_GUEST
        Latin1.GetBytes(Header.Markers, 0, 512, Bytes, &H64)
        ' The file is written before Header.Bytes is replaced, so a failed write leaves the
        ' previous bytes as the base for the next save.
        My.Computer.FileSystem.WriteAllBytes(Filename, Bytes, False)
        Header.Bytes = Bytes
    End Sub

    ''' <summary>
    ''' A tribe's allies Byte: Bits 4 to 7 as read, Bit 0 = Blue ... Bit 3 = Green. The tribe's own
    ''' Bit is passed as True, so it is always set.
    ''' </summary>
    Private Function AllyByte(ByVal Read As Byte, ByVal B As Boolean, ByVal R As Boolean, ByVal Y As Boolean, ByVal G As Boolean) As Byte
        ' A True Boolean converts to -1, all bits set, so And with one bit gives that bit and
        ' False gives 0. Example: Read &HA3 with B and R True gives &HA0 Or 1 Or 2 = &HA3.
        Return (Read And &HF0) Or (B And &H1) Or (R And &H2) Or (Y And &H4) Or (G And &H8)
    End Function

    Private Function ReadSpells(ByVal Mask As UInt32) As Spells
        ReadSpells.Blast = IsBitSet(Mask, M_SPELL_BLAST)
        ReadSpells.Lightning = IsBitSet(Mask, M_SPELL_LIGHTNING)
        ReadSpells.Tornado = IsBitSet(Mask, M_SPELL_TORNADO)
        ReadSpells.Swarm = IsBitSet(Mask, M_SPELL_SWARM)
        ReadSpells.Invisibility = IsBitSet(Mask, M_SPELL_INVISIBILITY)
        ReadSpells.Hypnotise = IsBitSet(Mask, M_SPELL_HYPNOTISM)
        ReadSpells.Firestorm = IsBitSet(Mask, M_SPELL_FIRESTORM)
        ReadSpells.GhostArmy = IsBitSet(Mask, M_SPELL_GHOST_ARMY)
        ReadSpells.Erode = IsBitSet(Mask, M_SPELL_ERODE)
        ReadSpells.Swamp = IsBitSet(Mask, M_SPELL_SWAMP)
        ReadSpells.Landbridge = IsBitSet(Mask, M_SPELL_LAND_BRIDGE)
        ReadSpells.AngelofDeath = IsBitSet(Mask, M_SPELL_ANGEL_OF_DEATH)
        ReadSpells.Earthquake = IsBitSet(Mask, M_SPELL_EARTHQUAKE)
        ReadSpells.Flatten = IsBitSet(Mask, M_SPELL_FLATTEN)
        ReadSpells.Volcano = IsBitSet(Mask, M_SPELL_VOLCANO)
        ReadSpells.Convert = IsBitSet(Mask, M_SPELL_CONVERT)
        ReadSpells.MagicalShield = IsBitSet(Mask, M_SPELL_MAGICAL_SHIELD)
    End Function

    'Bits with no Spell Icon keep what Mask had
    Private Function WriteSpells(ByVal S As Spells, ByVal Mask As UInt32) As UInt32
        Mask = SetBit(Mask, M_SPELL_BLAST, S.Blast)
        Mask = SetBit(Mask, M_SPELL_LIGHTNING, S.Lightning)
        Mask = SetBit(Mask, M_SPELL_TORNADO, S.Tornado)
        Mask = SetBit(Mask, M_SPELL_SWARM, S.Swarm)
        Mask = SetBit(Mask, M_SPELL_INVISIBILITY, S.Invisibility)
        Mask = SetBit(Mask, M_SPELL_HYPNOTISM, S.Hypnotise)
        Mask = SetBit(Mask, M_SPELL_FIRESTORM, S.Firestorm)
        Mask = SetBit(Mask, M_SPELL_GHOST_ARMY, S.GhostArmy)
        Mask = SetBit(Mask, M_SPELL_ERODE, S.Erode)
        Mask = SetBit(Mask, M_SPELL_SWAMP, S.Swamp)
        Mask = SetBit(Mask, M_SPELL_LAND_BRIDGE, S.Landbridge)
        Mask = SetBit(Mask, M_SPELL_ANGEL_OF_DEATH, S.AngelofDeath)
        Mask = SetBit(Mask, M_SPELL_EARTHQUAKE, S.Earthquake)
        Mask = SetBit(Mask, M_SPELL_FLATTEN, S.Flatten)
        Mask = SetBit(Mask, M_SPELL_VOLCANO, S.Volcano)
        Mask = SetBit(Mask, M_SPELL_CONVERT, S.Convert)
        Return SetBit(Mask, M_SPELL_MAGICAL_SHIELD, S.MagicalShield)
    End Function

    Private Function ReadBuildings(ByVal Mask As UInt32) As Buildings
        ReadBuildings.Hut = IsBitSet(Mask, M_BUILDING_HUT)
        ReadBuildings.Tower = IsBitSet(Mask, M_BUILDING_TOWER)
        ReadBuildings.Temple = IsBitSet(Mask, M_BUILDING_TEMPLE)
        ReadBuildings.Spy = IsBitSet(Mask, M_BUILDING_SPY_TRAIN)
        ReadBuildings.Warrior = IsBitSet(Mask, M_BUILDING_WARRIOR_TRAIN)
        ReadBuildings.Firewarrior = IsBitSet(Mask, M_BUILDING_FIREWARRIOR_TRAIN)
        ReadBuildings.Boat = IsBitSet(Mask, M_BUILDING_BOAT_HUT)
        ReadBuildings.Balloon = IsBitSet(Mask, M_BUILDING_BALLOON_HUT)
    End Function

    'Bits with no Building Icon keep what Mask had
    Private Function WriteBuildings(ByVal B As Buildings, ByVal Mask As UInt32) As UInt32
        Mask = SetBit(Mask, M_BUILDING_HUT, B.Hut)
        Mask = SetBit(Mask, M_BUILDING_TOWER, B.Tower)
        Mask = SetBit(Mask, M_BUILDING_TEMPLE, B.Temple)
        Mask = SetBit(Mask, M_BUILDING_SPY_TRAIN, B.Spy)
        Mask = SetBit(Mask, M_BUILDING_WARRIOR_TRAIN, B.Warrior)
        Mask = SetBit(Mask, M_BUILDING_FIREWARRIOR_TRAIN, B.Firewarrior)
        Mask = SetBit(Mask, M_BUILDING_BOAT_HUT, B.Boat)
        Return SetBit(Mask, M_BUILDING_BALLOON_HUT, B.Balloon)
    End Function

    ''' <summary>
    ''' Example: Mask &amp;H5 and Number 2 give &amp;H4, not zero, so True. A shift of a 32-bit
    ''' value uses only the low five bits of the count.
    ''' </summary>
    Private Function IsBitSet(ByVal Mask As UInt32, ByVal Number As Int32) As Boolean
        Return (Mask And (1UI << Number)) <> 0
    End Function

    Private Function SetBit(ByVal Mask As UInt32, ByVal Number As Int32, ByVal Value As Boolean) As UInt32
        If Value Then Return Mask Or (1UI << Number)
        Return Mask And Not (1UI << Number)
    End Function

    ''' <summary>
    ''' Makes Spells the working list (TempSpellsNC when NotCharging, else TempSpellsA) and draws
    ''' each spell icon lit when set, grey when not.
    ''' </summary>
    Public Sub SetSpells(ByVal Spells As Spells, ByVal NotCharging As Boolean)
        If NotCharging Then TempSpellsNC = Spells Else TempSpellsA = Spells
        With frmMain
            .imgBlast.Image = If(Spells.Blast, My.Resources.blast, My.Resources.gblast)
            .imgLightning.Image = If(Spells.Lightning, My.Resources.lightning, My.Resources.glightning)
            .imgTornado.Image = If(Spells.Tornado, My.Resources.tornado, My.Resources.gtornado)
            .imgSwarm.Image = If(Spells.Swarm, My.Resources.swarm, My.Resources.gswarm)
            .imgInvisibility.Image = If(Spells.Invisibility, My.Resources.invisibility, My.Resources.ginvisibility)
            .imgHypnotise.Image = If(Spells.Hypnotise, My.Resources.hypnotise, My.Resources.ghypnotise)
            .imgFirestorm.Image = If(Spells.Firestorm, My.Resources.firestorm, My.Resources.gfirestorm)
            .imgGhostArmy.Image = If(Spells.GhostArmy, My.Resources.ghostarmy, My.Resources.gghostarmy)
            .imgErode.Image = If(Spells.Erode, My.Resources.erode, My.Resources.gerode)
            .imgSwamp.Image = If(Spells.Swamp, My.Resources.swamp, My.Resources.gswamp)
            .imgLandbridge.Image = If(Spells.Landbridge, My.Resources.landbridge, My.Resources.glandbridge)
            .imgAngelofDeath.Image = If(Spells.AngelofDeath, My.Resources.angelofdeath, My.Resources.gangelofdeath)
            .imgEarthquake.Image = If(Spells.Earthquake, My.Resources.earthquake, My.Resources.gearthquake)
            .imgFlatten.Image = If(Spells.Flatten, My.Resources.flatten, My.Resources.gflatten)
            .imgVolcano.Image = If(Spells.Volcano, My.Resources.volcano, My.Resources.gvolcano)
            .imgConvert.Image = If(Spells.Convert, My.Resources.convert, My.Resources.gconvert)
            .imgMagicalShield.Image = If(Spells.MagicalShield, My.Resources.magicalshield, My.Resources.gmagicalshield)
        End With
    End Sub

    ''' <summary>
    ''' Makes Buildings the working TempHuts and draws each building icon lit when set, grey when not.
    ''' </summary>
    Public Sub SetBuildings(ByVal Buildings As Buildings)
        TempHuts = Buildings
        With frmMain
            .imgHut.Image = If(Buildings.Hut, My.Resources.hut, My.Resources.ghut)
            .imgTower.Image = If(Buildings.Tower, My.Resources.tower, My.Resources.gtower)
            .imgTemple.Image = If(Buildings.Temple, My.Resources.temple, My.Resources.gtemple)
            .imgSpy.Image = If(Buildings.Spy, My.Resources.spy, My.Resources.gspy)
            .imgWarrior.Image = If(Buildings.Warrior, My.Resources.warrior, My.Resources.gwarrior)
            .imgFirewarrior.Image = If(Buildings.Firewarrior, My.Resources.firewarrior, My.Resources.gfirewarrior)
            .imgBoat.Image = If(Buildings.Boat, My.Resources.boat, My.Resources.gboat)
            .imgBalloon.Image = If(Buildings.Balloon, My.Resources.balloon, My.Resources.gballoon)
        End With
    End Sub

    'The Landscape or Object Bank Byte as its Key Character: 0-9 then A-Z
    Public Function BytetoType(ByVal Value As Byte) As Char
        ' Value must be 0 to 35, the positions of Types, or Chars throws; 12 gives "C".
        Return Types.Chars(Value)
    End Function

    Public Function TypetoByte(ByVal Type As Char) As Byte
        ' The inverse of BytetoType: "Z" gives 35. IndexOf's Integer is narrowed to Byte on
        ' return, so Type must be one of the 36 characters, in upper case.
        Return Types.IndexOf(Type)
    End Function
End Module
