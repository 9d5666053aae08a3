''' <summary>
''' Holds shared integer identifiers for spells and buildings, single-bit level flags and a folder
''' path as module-level constants.
''' </summary>
Module Constants
    
    
    ''' <summary>
    ''' Spell identifiers run without gaps from 2 through 21, twenty values in all.
    ''' </summary>
    Public Const M_SPELL_BLAST As Int32 = 2
    Public Const M_SPELL_LIGHTNING As Int32 = 3
    Public Const M_SPELL_TORNADO As Int32 = 4
    Public Const M_SPELL_SWARM As Int32 = 5
    Public Const M_SPELL_INVISIBILITY As Int32 = 6
    Public Const M_SPELL_HYPNOTISM As Int32 = 7
    Public Const M_SPELL_FIRESTORM As Int32 = 8
    Public Const M_SPELL_GHOST_ARMY As Int32 = 9
    Public Const M_SPELL_ERODE As Int32 = 10
    Public Const M_SPELL_SWAMP As Int32 = 11
    Public Const M_SPELL_LAND_BRIDGE As Int32 = 12
    Public Const M_SPELL_ANGEL_OF_DEATH As Int32 = 13
    Public Const M_SPELL_EARTHQUAKE As Int32 = 14
    Public Const M_SPELL_FLATTEN As Int32 = 15
    Public Const M_SPELL_VOLCANO As Int32 = 16
    Public Const M_SPELL_CONVERT As Int32 = 17
    Public Const M_SPELL_ARMAGEDDON As Int32 = 18
    Public Const M_SPELL_MAGICAL_SHIELD As Int32 = 19
    Public Const M_SPELL_BLOODLUST As Int32 = 20
    Public Const M_SPELL_TELEPORT As Int32 = 21

    ''' <summary>
    ''' Building identifiers have gaps (1, 4 to 8, 13, 15), so they are not a contiguous range.
    ''' </summary>
    Public Const M_BUILDING_HUT As Int32 = 1
    Public Const M_BUILDING_TOWER As Int32 = 4
    Public Const M_BUILDING_TEMPLE As Int32 = 5
    Public Const M_BUILDING_SPY_TRAIN As Int32 = 6
    Public Const M_BUILDING_WARRIOR_TRAIN As Int32 = 7
    Public Const M_BUILDING_FIREWARRIOR_TRAIN As Int32 = 8
    Public Const M_BUILDING_BOAT_HUT As Int32 = 13
    Public Const M_BUILDING_BALLOON_HUT As Int32 = 15

    ''' <summary>
    ''' Each flag is one bit, so flags combine with Or and are tested with And; &amp;H1 Or &amp;H10
    ''' gives &amp;H11, and &amp;H11 And &amp;H2 is 0.
    ''' </summary>
    Public Const LEVEL_FLAGS_USE_FOG As Int32 = &H1
    Public Const LEVEL_FLAGS_SHAMAN_OMNI As Int32 = &H2
    Public Const LEVEL_FLAGS_NO_GUEST As Int32 = &H10
    
    
    ''' <summary>
    ''' The trailing backslash lets a file name be appended by plain concatenation.
    ''' </summary>
    Public Const POP_DIR As String = "C:\Program Files\Bullfrog\Populous\Levels\"

End Module
