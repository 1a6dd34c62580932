''' <summary>
''' Holds the simulator's shared state as Friend module fields, so every form and module in the
''' assembly reads and writes one copy that lives for the whole process. There are no methods:
''' values change only when other code assigns them, so anything that code does not reset carries
''' over from one game into the next. Most data comes in mirrored v-prefixed and h-prefixed sets
''' with matching numbering. Dice is the single Random behind all rolls and is created with the
''' default seed when the module is first used, so roll sequences differ from run to run.
''' </summary>
Module modGlobals
    'GLOBAL VARIABLES
    Friend Dice As New Random 'THE MATHEMATICAL ENGINE THAT DRIVES PELNORIX HOCKEY
    Friend totalFileCount As Integer = 0
    Friend gameend As Boolean = False
    Friend isDraftClass As Boolean = False
    Friend centericelogoforsaving As String = ""
    ''' <summary>
    ''' The D suffix makes 2.5 a Decimal literal, so the value is stored exactly rather than passing
    ''' through Double first.
    ''' </summary>
    Friend zone As Decimal = 2.5D
    ''' <summary>
    ''' vpenorder and hpenorder are one counter per side, while the numbered order fields below give
    ''' four slots per side; the time, type, check and secs groups repeat the same 1 to 4 slot
    ''' numbering.
    ''' </summary>
    Friend vpenorder As Integer = 0
    Friend hpenorder As Integer = 0
    Friend vpen1order As Integer = 0
    Friend vpen2order As Integer = 0
    Friend vpen3order As Integer = 0
    Friend vpen4order As Integer = 0
    Friend hpen1order As Integer = 0
    Friend hpen2order As Integer = 0
    Friend hpen3order As Integer = 0
    Friend hpen4order As Integer = 0
    Friend vthirdjersey As Boolean = False
    Friend hthirdjersey As Boolean = False
    Friend vnogoalieinjury As Boolean = False
    Friend hnogoalieinjury As Boolean = False
    Friend vpossession As Boolean = False
    ''' <summary>
    ''' hpenalized1 and vpenalized1 are single strings, not four-slot groups, so each holds one
    ''' value at a time per side.
    ''' </summary>
    Friend hpenalized1 As String = ""
    Friend vpenalized1 As String = ""
    Friend penaltyon As String = ""
    Friend penaltytype As String = ""
    Friend penaltyname As String = ""
    ''' <summary>
    ''' The DELPEN fields and DELAYEDPENALTY form one set with no per-side copy, so only one pending
    ''' entry can be stored at once, and its side is kept as text in DELPENSIDE rather than in a
    ''' field pair.
    ''' </summary>
    Friend DELPENSIDE As String = ""
    Friend DELPENTYPE As String = ""
    Friend DELPENNAME As String = ""
    Friend DELPENPLAYER As String = ""
    Friend DELAYEDPENALTY As Boolean = False
    ''' <summary>
    ''' These text clocks default to "0:00" with a one-digit minute part, while the clock in time
    ''' defaults to "00:00", so string comparisons between them see different lengths; the Integer
    ''' vpen1secs to hpen4secs fields are separate numeric values that nothing here keeps in step
    ''' with these strings.
    ''' </summary>
    Friend vpen1time As String = "0:00"
    Friend vpen2time As String = "0:00"
    Friend vpen3time As String = "0:00"
    Friend vpen4time As String = "0:00"
    Friend hpen1time As String = "0:00"
    Friend hpen2time As String = "0:00"
    Friend hpen3time As String = "0:00"
    Friend hpen4time As String = "0:00"
    ''' <summary>
    ''' Type strings start as "" rather than Nothing, so calling Length or Trim on them is valid
    ''' before any assignment.
    ''' </summary>
    Friend vpen1type As String = ""
    Friend vpen2type As String = ""
    Friend vpen3type As String = ""
    Friend vpen4type As String = ""
    Friend hpen1type As String = ""
    Friend hpen2type As String = ""
    Friend hpen3type As String = ""
    Friend hpen4type As String = ""
    Friend penison As String = ""
    Friend pretext As String = ""
    Friend rarePlaysRoll As Boolean = False
    Friend fightorinjury As Boolean = False
    Friend scuffleTime As Boolean = False
    Friend scuffleTimeWhistle As Boolean = False
    Friend stickssnap As Boolean = False
    Friend offReferee As Boolean = False
    ''' <summary>
    ''' These per-side name and type strings sit beside penaltyname and penaltytype above and the
    ''' vpenname and hpenname pair further down; the three groups are separate fields, and writing
    ''' to one leaves the others unchanged.
    ''' </summary>
    Friend vpenaltyname As String = ""
    Friend vpenaltytype As String = ""
    Friend hpenaltyname As String = ""
    Friend hpenaltytype As String = ""
    ''' <summary>
    ''' Plain Integer counters starting at 0; nothing here bounds them, so they can go below zero if
    ''' decremented past it.
    ''' </summary>
    Friend vboxtotal As Integer = 0
    Friend hboxtotal As Integer = 0
    ''' <summary>
    ''' The flags come ten per d and o row (0 to 9) and three per g row (0 to 2) for each side, the
    ''' same index ranges as the vdstatus, vostatus and vgstatus arrays, so vd3tempinj shares its
    ''' number with vdstatus(3).
    ''' </summary>
    Friend vd0tempinj As Boolean = False
    Friend vd1tempinj As Boolean = False
    Friend vd2tempinj As Boolean = False
    Friend vd3tempinj As Boolean = False
    Friend vd4tempinj As Boolean = False
    Friend vd5tempinj As Boolean = False
    Friend vd6tempinj As Boolean = False
    Friend vd7tempinj As Boolean = False
    Friend vd8tempinj As Boolean = False
    Friend vd9tempinj As Boolean = False
    Friend vo0tempinj As Boolean = False
    Friend vo1tempinj As Boolean = False
    Friend vo2tempinj As Boolean = False
    Friend vo3tempinj As Boolean = False
    Friend vo4tempinj As Boolean = False
    Friend vo5tempinj As Boolean = False
    Friend vo6tempinj As Boolean = False
    Friend vo7tempinj As Boolean = False
    Friend vo8tempinj As Boolean = False
    Friend vo9tempinj As Boolean = False
    Friend vg0tempinj As Boolean = False
    Friend vg1tempinj As Boolean = False
    Friend vg2tempinj As Boolean = False
    Friend hd0tempinj As Boolean = False
    Friend hd1tempinj As Boolean = False
    Friend hd2tempinj As Boolean = False
    Friend hd3tempinj As Boolean = False
    Friend hd4tempinj As Boolean = False
    Friend hd5tempinj As Boolean = False
    Friend hd6tempinj As Boolean = False
    Friend hd7tempinj As Boolean = False
    Friend hd8tempinj As Boolean = False
    Friend hd9tempinj As Boolean = False
    Friend ho0tempinj As Boolean = False
    Friend ho1tempinj As Boolean = False
    Friend ho2tempinj As Boolean = False
    Friend ho3tempinj As Boolean = False
    Friend ho4tempinj As Boolean = False
    Friend ho5tempinj As Boolean = False
    Friend ho6tempinj As Boolean = False
    Friend ho7tempinj As Boolean = False
    Friend ho8tempinj As Boolean = False
    Friend ho9tempinj As Boolean = False
    Friend hg0tempinj As Boolean = False
    Friend hg1tempinj As Boolean = False
    Friend hg2tempinj As Boolean = False
    ''' <summary>
    ''' Goalie hotmod fields are numbered 1 to 3, while the goalie tempinj flags above are numbered
    ''' 0 to 2; if both refer to the same goalie, number n here is index n minus 1 there, for
    ''' example vg2hotmod and vg1tempinj.
    ''' </summary>
    Friend vg1hotmod As Integer = 0
    Friend vg2hotmod As Integer = 0
    Friend vg3hotmod As Integer = 0
    Friend hg1hotmod As Integer = 0
    Friend hg2hotmod As Integer = 0
    Friend hg3hotmod As Integer = 0
    Friend voneshots As Integer = 0
    Friend vtwoshots As Integer = 0
    Friend vthreeshots As Integer = 0
    Friend vfourshots As Integer = 0
    Friend honeshots As Integer = 0
    Friend htwoshots As Integer = 0
    Friend hthreeshots As Integer = 0
    Friend hfourshots As Integer = 0
    ''' <summary>
    ''' Like the shot counters just above, the pgoals fields come four per side, numbered 1 to 4;
    ''' period starts at 0, which matches none of them until it is set.
    ''' </summary>
    Friend v1pgoals As Integer = 0
    Friend v2pgoals As Integer = 0
    Friend v3pgoals As Integer = 0
    Friend v4pgoals As Integer = 0
    Friend h1pgoals As Integer = 0
    Friend h2pgoals As Integer = 0
    Friend h3pgoals As Integer = 0
    Friend h4pgoals As Integer = 0
    ''' <summary>
    ''' The cpucontrol flags are independent per side, so both, either or neither side can be set at
    ''' once.
    ''' </summary>
    Friend hcpucontrol As Boolean = False
    Friend vcpucontrol As Boolean = False
    Friend vcpugoaliechange As Boolean = False
    Friend hcpugoaliechange As Boolean = False
    Friend Autoroll As Boolean = False
    ''' <summary>
    ''' Starts True, as do hhotmodeligible and aftershotbb; every other Boolean given an initializer
    ''' here starts False, so restoring fresh values means setting these three back to True.
    ''' </summary>
    Friend vhotmodeligible As Boolean = True
    Friend goalscoredby As String = ""
    Friend hhotmodeligible As Boolean = True
    ''' <summary>
    ''' Two single strings rather than a list, so this pair can hold at most two values at once.
    ''' </summary>
    Friend firstpenalty As String = ""
    Friend secondpenalty As String = ""
    Friend clearit As Boolean = False
    Friend shotrating As Integer = 0
    Friend multirebound As Boolean = False
    Friend multireboundchance As Boolean = False
    Friend multireboundrestriction As Boolean = False
    Friend postthirdshot As Boolean = False 'shot number advancers for tenshots dice roll
    Friend postfourthshot As Boolean = False 'shot number advancers for tenshots dice roll
    Friend postfifthshot As Boolean = False 'shot number advancers for tenshots dice roll
    ''' <summary>
    ''' The shootout turn and both scores start at 0, as do the per-player shootoutG and per-goalie
    ''' shootoutSV tallies further down, so a second shootout in the same process starts from the
    ''' earlier totals unless other code clears them.
    ''' </summary>
    Friend Shootoutintro As Boolean = False
    Friend shootoutturn As Integer = 0
    Friend vshootoutscore As Integer = 0
    Friend hshootoutscore As Integer = 0
    Friend shootouthomeshot As Boolean = False
    Friend shootouthomeshotresult As Boolean = False
    Friend toomanymen As Boolean = False
    Friend shootoutvisitorshot As Boolean = False
    Friend shootoutvisitorshotresult As Boolean = False
    Friend vclear As Boolean = False
    Friend hclear As Boolean = False
    Friend vinjurytwo As Boolean = False
    Friend periodoverpencheck As Boolean = False
    Friend shotaction As Boolean = False
    Friend faceoff As Boolean = False
    Friend injurybothactiontwo As Boolean = False
    Friend faceoffaction As Boolean = False
    Friend delpengo As Boolean = False
    Friend actiondice As Boolean = False
    Friend aftershotbb As Boolean = True
    Friend reboundchance As Boolean = False
    Friend hinjurytwo As Boolean = False
    Friend injuryboth As Boolean = False
    Friend fightingtwo As Boolean = False
    Friend shotchance As Boolean = False
    Friend onetimer As Boolean = False
    Friend aftershot As Boolean = False
    Friend crunchtime As Boolean = False
    Friend periodend As Boolean = False
    ''' <summary>
    ''' Each side has two independent flags, and nothing here stops flags of both sides from being
    ''' True together.
    ''' </summary>
    Friend VPOWERPLAY As Boolean = False
    Friend VPOWERPLAY2 As Boolean = False
    Friend HPOWERPLAY As Boolean = False
    Friend HPOWERPLAY2 As Boolean = False
    Friend wasAutopilot As Boolean = False
    Friend advanceperiod As Boolean = False
    Friend gotoshootout As Boolean = False
    Friend passdefender As String = ""
    Friend vpulltime As Boolean = False
    Friend blockchance As Boolean = False
    Friend alternateFOwinner As String = ""
    Friend hpulltime As Boolean = False
    Friend goaliechange As String = ""
    Friend penaltytwo As Boolean = False
    Friend postboom As Boolean = False
    Friend oddManChance As Boolean = False
    ''' <summary>
    ''' Three separate strings, so up to three names can be held, and one that is not rewritten
    ''' keeps whatever value was last written to it.
    ''' </summary>
    Friend rushone As String = ""
    Friend rushtwo As String = ""
    Friend rushthree As String = ""
    Friend caughthisticktwo As Boolean = False
    Friend caughtstickthree As Boolean = False
    ''' <summary>
    ''' A second single set parallel to the DELPEN fields, again with side and type held as strings
    ''' and no per-side copy.
    ''' </summary>
    Friend RAREPENPLAYER As String = ""
    Friend RAREPENSIDE As String = ""
    Friend RAREPENTYPE As String = ""
    Friend RAREPENNAME As String = ""
    Friend goaliescrum As Boolean = False
    Friend goaliescrumresolve As Boolean = False
    Friend goalieCollide As Boolean = False
    Friend hpenname As String = ""
    Friend vpenname As String = ""
    Friend whistle As Boolean = False
    ''' <summary>
    ''' -1 lies outside the 1 to 4 range, so until a line is assigned this value cannot be mistaken
    ''' for a real one.
    ''' </summary>
    Friend faceoffline As Integer = -1  'faceoff in 1-2-3-4 lines
    ''' <summary>
    ''' Check strings default to "---" instead of "", so an unused slot reads "---" and a test for
    ''' an empty string will not find it.
    ''' </summary>
    Friend vpen1check As String = "---"
    Friend vpen2check As String = "---"
    Friend vpen3check As String = "---"
    Friend vpen4check As String = "---"
    Friend hpen1check As String = "---"
    Friend hpen2check As String = "---"
    Friend hpen3check As String = "---"
    Friend hpen4check As String = "---"
    Friend delayedorinstant As String = ""
    ''' <summary>
    ''' Skater stats for slots 1 to 10 are declared here and slots 11 to 20 in a second block of the
    ''' same shape further down, and the h side repeats both blocks, so a change to the per-player
    ''' layout has to be made in four places.
    ''' </summary>
    Friend v1sh As Integer = 0
    Friend v2sh As Integer = 0
    Friend v3sh As Integer = 0
    Friend v4sh As Integer = 0
    Friend v5sh As Integer = 0
    Friend v6sh As Integer = 0
    Friend v7sh As Integer = 0
    Friend v8sh As Integer = 0
    Friend v9sh As Integer = 0
    Friend v10sh As Integer = 0
    Friend v1g As Integer = 0
    Friend v2g As Integer = 0
    Friend v3g As Integer = 0
    Friend v4g As Integer = 0
    Friend v5g As Integer = 0
    Friend v6g As Integer = 0
    Friend v7g As Integer = 0
    Friend v8g As Integer = 0
    Friend v9g As Integer = 0
    Friend v10g As Integer = 0
    Friend v1a As Integer = 0
    Friend v2a As Integer = 0
    Friend v3a As Integer = 0
    Friend v4a As Integer = 0
    Friend v5a As Integer = 0
    Friend v6a As Integer = 0
    Friend v7a As Integer = 0
    Friend v8a As Integer = 0
    Friend v9a As Integer = 0
    Friend v10a As Integer = 0
    Friend v1p As Integer = 0
    Friend v2p As Integer = 0
    Friend v3p As Integer = 0
    Friend v4p As Integer = 0
    Friend v5p As Integer = 0
    Friend v6p As Integer = 0
    Friend v7p As Integer = 0
    Friend v8p As Integer = 0
    Friend v9p As Integer = 0
    Friend v10p As Integer = 0
    ''' <summary>
    ''' These are Integers, so they can hold negative as well as positive values.
    ''' </summary>
    Friend v1pm As Integer = 0
    Friend v2pm As Integer = 0
    Friend v3pm As Integer = 0
    Friend v4pm As Integer = 0
    Friend v5pm As Integer = 0
    Friend v6pm As Integer = 0
    Friend v7pm As Integer = 0
    Friend v8pm As Integer = 0
    Friend v9pm As Integer = 0
    Friend v10pm As Integer = 0
    Friend v1PIM As Integer = 0
    Friend v2PIM As Integer = 0
    Friend v3PIM As Integer = 0
    Friend v4PIM As Integer = 0
    Friend v5PIM As Integer = 0
    Friend v6PIM As Integer = 0
    Friend v7PIM As Integer = 0
    Friend v8PIM As Integer = 0
    Friend v9PIM As Integer = 0
    Friend v10PIM As Integer = 0
    ''' <summary>
    ''' v21PIM and h21PIM are a 21st slot that exists only for PIM; no sh, g, a, p, pm, notes or gp
    ''' field goes past 20.
    ''' </summary>
    Friend v21PIM As Integer = 0
    Friend h21PIM As Integer = 0
    ''' <summary>
    ''' Notes default to a single space rather than "", so String.IsNullOrEmpty returns False on a
    ''' fresh value while String.IsNullOrWhiteSpace returns True.
    ''' </summary>
    Friend v1notes As String = " "
    Friend v2notes As String = " "
    Friend v3notes As String = " "
    Friend v4notes As String = " "
    Friend v5notes As String = " "
    Friend v6notes As String = " "
    Friend v7notes As String = " "
    Friend v8notes As String = " "
    Friend v9notes As String = " "
    Friend v10notes As String = " "
    Friend v11sh As Integer = 0
    Friend v12sh As Integer = 0
    Friend v13sh As Integer = 0
    Friend v14sh As Integer = 0
    Friend v15sh As Integer = 0
    Friend v16sh As Integer = 0
    Friend v17sh As Integer = 0
    Friend v18sh As Integer = 0
    Friend v19sh As Integer = 0
    Friend v20sh As Integer = 0
    Friend v11g As Integer = 0
    Friend v12g As Integer = 0
    Friend v13g As Integer = 0
    Friend v14g As Integer = 0
    Friend v15g As Integer = 0
    Friend v16g As Integer = 0
    Friend v17g As Integer = 0
    Friend v18g As Integer = 0
    Friend v19g As Integer = 0
    Friend v20g As Integer = 0
    Friend v11a As Integer = 0
    Friend v12a As Integer = 0
    Friend v13a As Integer = 0
    Friend v14a As Integer = 0
    Friend v15a As Integer = 0
    Friend v16a As Integer = 0
    Friend v17a As Integer = 0
    Friend v18a As Integer = 0
    Friend v19a As Integer = 0
    Friend v20a As Integer = 0
    Friend v11p As Integer = 0
    Friend v12p As Integer = 0
    Friend v13p As Integer = 0
    Friend v14p As Integer = 0
    Friend v15p As Integer = 0
    Friend v16p As Integer = 0
    Friend v17p As Integer = 0
    Friend v18p As Integer = 0
    Friend v19p As Integer = 0
    Friend v20p As Integer = 0
    Friend v11pm As Integer = 0
    Friend v12pm As Integer = 0
    Friend v13pm As Integer = 0
    Friend v14pm As Integer = 0
    Friend v15pm As Integer = 0
    Friend v16pm As Integer = 0
    Friend v17pm As Integer = 0
    Friend v18pm As Integer = 0
    Friend v19pm As Integer = 0
    Friend v20pm As Integer = 0
    Friend v11PIM As Integer = 0
    Friend v12PIM As Integer = 0
    Friend v13PIM As Integer = 0
    Friend v14PIM As Integer = 0
    Friend v15PIM As Integer = 0
    Friend v16PIM As Integer = 0
    Friend v17PIM As Integer = 0
    Friend v18PIM As Integer = 0
    Friend v19PIM As Integer = 0
    Friend v20PIM As Integer = 0
    Friend v11notes As String = " "
    Friend v12notes As String = " "
    Friend v13notes As String = " "
    Friend v14notes As String = " "
    Friend v15notes As String = " "
    Friend v16notes As String = " "
    Friend v17notes As String = " "
    Friend v18notes As String = " "
    Friend v19notes As String = " "
    Friend v20notes As String = " "
    ''' <summary>
    ''' Each goalie has three Integer counts and one Decimal, svp, which starts at 100 while the
    ''' counts start at 0, so it already reads 100 before any shot is counted.
    ''' </summary>
    Friend vg1ga As Integer = 0
    Friend vg1sh As Integer = 0
    Friend vg1sv As Integer = 0
    Friend vg1svp As Decimal = 100
    Friend vg2ga As Integer = 0
    Friend vg2sh As Integer = 0
    Friend vg2sv As Integer = 0
    Friend vg2svp As Decimal = 100
    Friend vg3ga As Integer = 0
    Friend vg3sh As Integer = 0
    Friend vg3sv As Integer = 0
    Friend vg3svp As Decimal = 100
    ''' <summary>
    ''' Games-played fields run 1 to 20 per side for skaters and 1 to 3 per side for goalies, the
    ''' same numbering as vp1longname to hg3longname.
    ''' </summary>
    Friend v1gp As Integer = 0
    Friend v2gp As Integer = 0
    Friend v3gp As Integer = 0
    Friend v4gp As Integer = 0
    Friend v5gp As Integer = 0
    Friend v6gp As Integer = 0
    Friend v7gp As Integer = 0
    Friend v8gp As Integer = 0
    Friend v9gp As Integer = 0
    Friend v10gp As Integer = 0
    Friend v11gp As Integer = 0
    Friend v12gp As Integer = 0
    Friend v13gp As Integer = 0
    Friend v14gp As Integer = 0
    Friend v15gp As Integer = 0
    Friend v16gp As Integer = 0
    Friend v17gp As Integer = 0
    Friend v18gp As Integer = 0
    Friend v19gp As Integer = 0
    Friend v20gp As Integer = 0
    Friend h1gp As Integer = 0
    Friend h2gp As Integer = 0
    Friend h3gp As Integer = 0
    Friend h4gp As Integer = 0
    Friend h5gp As Integer = 0
    Friend h6gp As Integer = 0
    Friend h7gp As Integer = 0
    Friend h8gp As Integer = 0
    Friend h9gp As Integer = 0
    Friend h10gp As Integer = 0
    Friend h11gp As Integer = 0
    Friend h12gp As Integer = 0
    Friend h13gp As Integer = 0
    Friend h14gp As Integer = 0
    Friend h15gp As Integer = 0
    Friend h16gp As Integer = 0
    Friend h17gp As Integer = 0
    Friend h18gp As Integer = 0
    Friend h19gp As Integer = 0
    Friend h20gp As Integer = 0
    Friend vg1gp As Integer = 0
    Friend vg2gp As Integer = 0
    Friend vg3gp As Integer = 0
    Friend hg1gp As Integer = 0
    Friend hg2gp As Integer = 0
    Friend hg3gp As Integer = 0
    ''' <summary>
    ''' gwg counters cover all 20 slots per side, unlike the shootoutG counters, which stop at 10.
    ''' </summary>
    Friend v1gwg As Integer = 0
    Friend v2gwg As Integer = 0
    Friend v3gwg As Integer = 0
    Friend v4gwg As Integer = 0
    Friend v5gwg As Integer = 0
    Friend v6gwg As Integer = 0
    Friend v7gwg As Integer = 0
    Friend v8gwg As Integer = 0
    Friend v9gwg As Integer = 0
    Friend v10gwg As Integer = 0
    Friend v11gwg As Integer = 0
    Friend v12gwg As Integer = 0
    Friend v13gwg As Integer = 0
    Friend v14gwg As Integer = 0
    Friend v15gwg As Integer = 0
    Friend v16gwg As Integer = 0
    Friend v17gwg As Integer = 0
    Friend v18gwg As Integer = 0
    Friend v19gwg As Integer = 0
    Friend v20gwg As Integer = 0
    Friend h1gwg As Integer = 0
    Friend h2gwg As Integer = 0
    Friend h3gwg As Integer = 0
    Friend h4gwg As Integer = 0
    Friend h5gwg As Integer = 0
    Friend h6gwg As Integer = 0
    Friend h7gwg As Integer = 0
    Friend h8gwg As Integer = 0
    Friend h9gwg As Integer = 0
    Friend h10gwg As Integer = 0
    Friend h11gwg As Integer = 0
    Friend h12gwg As Integer = 0
    Friend h13gwg As Integer = 0
    Friend h14gwg As Integer = 0
    Friend h15gwg As Integer = 0
    Friend h16gwg As Integer = 0
    Friend h17gwg As Integer = 0
    Friend h18gwg As Integer = 0
    Friend h19gwg As Integer = 0
    Friend h20gwg As Integer = 0
    ''' <summary>
    ''' A VB array bound is the upper index, so vgoal(100) and hgoal(100) each hold 101 elements, 0
    ''' to 100; every element starts as Nothing until assigned, and index 101 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend vgoal(100) As String
    Friend hgoal(100) As String
    ''' <summary>
    ''' Shootout goal tallies exist for slots 1 to 10 per side only; slots 11 to 20 have no matching
    ''' field.
    ''' </summary>
    Friend v1shootoutG As Integer = 0
    Friend v2shootoutG As Integer = 0
    Friend v3shootoutG As Integer = 0
    Friend v4shootoutG As Integer = 0
    Friend v5shootoutG As Integer = 0
    Friend v6shootoutG As Integer = 0
    Friend v7shootoutG As Integer = 0
    Friend v8shootoutG As Integer = 0
    Friend v9shootoutG As Integer = 0
    Friend v10shootoutG As Integer = 0
    Friend h1shootoutG As Integer = 0
    Friend h2shootoutG As Integer = 0
    Friend h3shootoutG As Integer = 0
    Friend h4shootoutG As Integer = 0
    Friend h5shootoutG As Integer = 0
    Friend h6shootoutG As Integer = 0
    Friend h7shootoutG As Integer = 0
    Friend h8shootoutG As Integer = 0
    Friend h9shootoutG As Integer = 0
    Friend h10shootoutG As Integer = 0
    ''' <summary>
    ''' Shootout save tallies per goalie, numbered 1 to 3 like hotmod, gp and the goalie ratings.
    ''' </summary>
    Friend vg1shootoutSV As Integer = 0
    Friend vg2shootoutSV As Integer = 0
    Friend vg3shootoutSV As Integer = 0
    Friend hg1shootoutSV As Integer = 0
    Friend hg2shootoutSV As Integer = 0
    Friend hg3shootoutSV As Integer = 0
    ''' <summary>
    ''' The h skater block repeats the v block field for field, again split into 1 to 10 here and 11
    ''' to 20 below, so a layout edit on one side needs the mirrored edit on the other.
    ''' </summary>
    Friend h1sh As Integer = 0
    Friend h2sh As Integer = 0
    Friend h3sh As Integer = 0
    Friend h4sh As Integer = 0
    Friend h5sh As Integer = 0
    Friend h6sh As Integer = 0
    Friend h7sh As Integer = 0
    Friend h8sh As Integer = 0
    Friend h9sh As Integer = 0
    Friend h10sh As Integer = 0
    Friend h1g As Integer = 0
    Friend h2g As Integer = 0
    Friend h3g As Integer = 0
    Friend h4g As Integer = 0
    Friend h5g As Integer = 0
    Friend h6g As Integer = 0
    Friend h7g As Integer = 0
    Friend h8g As Integer = 0
    Friend h9g As Integer = 0
    Friend h10g As Integer = 0
    Friend h1a As Integer = 0
    Friend h2a As Integer = 0
    Friend h3a As Integer = 0
    Friend h4a As Integer = 0
    Friend h5a As Integer = 0
    Friend h6a As Integer = 0
    Friend h7a As Integer = 0
    Friend h8a As Integer = 0
    Friend h9a As Integer = 0
    Friend h10a As Integer = 0
    Friend h1p As Integer = 0
    Friend h2p As Integer = 0
    Friend h3p As Integer = 0
    Friend h4p As Integer = 0
    Friend h5p As Integer = 0
    Friend h6p As Integer = 0
    Friend h7p As Integer = 0
    Friend h8p As Integer = 0
    Friend h9p As Integer = 0
    Friend h10p As Integer = 0
    Friend h1pm As Integer = 0
    Friend h2pm As Integer = 0
    Friend h3pm As Integer = 0
    Friend h4pm As Integer = 0
    Friend h5pm As Integer = 0
    Friend h6pm As Integer = 0
    Friend h7pm As Integer = 0
    Friend h8pm As Integer = 0
    Friend h9pm As Integer = 0
    Friend h10pm As Integer = 0
    Friend h1PIM As Integer = 0
    Friend h2PIM As Integer = 0
    Friend h3PIM As Integer = 0
    Friend h4PIM As Integer = 0
    Friend h5PIM As Integer = 0
    Friend h6PIM As Integer = 0
    Friend h7PIM As Integer = 0
    Friend h8PIM As Integer = 0
    Friend h9PIM As Integer = 0
    Friend h10PIM As Integer = 0
    Friend h1notes As String = " "
    Friend h2notes As String = " "
    Friend h3notes As String = " "
    Friend h4notes As String = " "
    Friend h5notes As String = " "
    Friend h6notes As String = " "
    Friend h7notes As String = " "
    Friend h8notes As String = " "
    Friend h9notes As String = " "
    Friend h10notes As String = " "
    Friend h11sh As Integer = 0
    Friend h12sh As Integer = 0
    Friend h13sh As Integer = 0
    Friend h14sh As Integer = 0
    Friend h15sh As Integer = 0
    Friend h16sh As Integer = 0
    Friend h17sh As Integer = 0
    Friend h18sh As Integer = 0
    Friend h19sh As Integer = 0
    Friend h20sh As Integer = 0
    Friend h11g As Integer = 0
    Friend h12g As Integer = 0
    Friend h13g As Integer = 0
    Friend h14g As Integer = 0
    Friend h15g As Integer = 0
    Friend h16g As Integer = 0
    Friend h17g As Integer = 0
    Friend h18g As Integer = 0
    Friend h19g As Integer = 0
    Friend h20g As Integer = 0
    Friend h11a As Integer = 0
    Friend h12a As Integer = 0
    Friend h13a As Integer = 0
    Friend h14a As Integer = 0
    Friend h15a As Integer = 0
    Friend h16a As Integer = 0
    Friend h17a As Integer = 0
    Friend h18a As Integer = 0
    Friend h19a As Integer = 0
    Friend h20a As Integer = 0
    Friend h11p As Integer = 0
    Friend h12p As Integer = 0
    Friend h13p As Integer = 0
    Friend h14p As Integer = 0
    Friend h15p As Integer = 0
    Friend h16p As Integer = 0
    Friend h17p As Integer = 0
    Friend h18p As Integer = 0
    Friend h19p As Integer = 0
    Friend h20p As Integer = 0
    Friend h11pm As Integer = 0
    Friend h12pm As Integer = 0
    Friend h13pm As Integer = 0
    Friend h14pm As Integer = 0
    Friend h15pm As Integer = 0
    Friend h16pm As Integer = 0
    Friend h17pm As Integer = 0
    Friend h18pm As Integer = 0
    Friend h19pm As Integer = 0
    Friend h20pm As Integer = 0
    Friend h11PIM As Integer = 0
    Friend h12PIM As Integer = 0
    Friend h13PIM As Integer = 0
    Friend h14PIM As Integer = 0
    Friend h15PIM As Integer = 0
    Friend h16PIM As Integer = 0
    Friend h17PIM As Integer = 0
    Friend h18PIM As Integer = 0
    Friend h19PIM As Integer = 0
    Friend h20PIM As Integer = 0
    Friend h11notes As String = " "
    Friend h12notes As String = " "
    Friend h13notes As String = " "
    Friend h14notes As String = " "
    Friend h15notes As String = " "
    Friend h16notes As String = " "
    Friend h17notes As String = " "
    Friend h18notes As String = " "
    Friend h19notes As String = " "
    Friend h20notes As String = " "
    Friend hg1ga As Integer = 0
    Friend hg1sh As Integer = 0
    Friend hg1sv As Integer = 0
    Friend hg1svp As Decimal = 100
    Friend hg2ga As Integer = 0
    Friend hg2sh As Integer = 0
    Friend hg2sv As Integer = 0
    Friend hg2svp As Decimal = 100
    Friend hg3ga As Integer = 0
    Friend hg3sh As Integer = 0
    Friend hg3sv As Integer = 0
    Friend hg3svp As Decimal = 100
    ''' <summary>
    ''' time uses a two-digit minute format, unlike the "0:00" pen clocks; seconds below is a
    ''' separate Integer with no link to this string.
    ''' </summary>
    Friend time As String = "00:00"
    Friend vshots As Integer = 0
    Friend hshots As Integer = 0
    Friend vscore As Integer = 0
    Friend hscore As Integer = 0
    Friend period As Integer = 0
    ''' <summary>
    ''' Four counters numbered 1 to 4, the same range the existing comment gives for faceoffline;
    ''' all start at 0.
    ''' </summary>
    Friend line1builder As Integer = 0
    Friend line2builder As Integer = 0
    Friend line3builder As Integer = 0
    Friend line4builder As Integer = 0
    ''' <summary>
    ''' All six flags start False, so no goalie of either side reads as in until other code sets
    ''' one, and nothing here stops two flags of the same side from being True together.
    ''' </summary>
    Friend vgoalie1in As Boolean = False
    Friend vgoalie2in As Boolean = False
    Friend vgoalie3in As Boolean = False
    Friend hgoalie1in As Boolean = False
    Friend hgoalie2in As Boolean = False
    Friend hgoalie3in As Boolean = False
    ''' <summary>
    ''' Three sets of nine integers with sweat, color and accent parts, each with R, G and B
    ''' suffixes; the R and T sets start identical, with sweat at 255 and color at 0, the H set
    ''' swaps those to 0 and 255, and every accent starts at 125.
    ''' </summary>
    Friend RsweatRFINAL As Integer = 255
    Friend RsweatGFINAL As Integer = 255
    Friend RsweatBFINAL As Integer = 255
    Friend RcolorRFINAL As Integer = 0
    Friend RcolorGFINAL As Integer = 0
    Friend RcolorBFINAL As Integer = 0
    Friend RaccentRFINAL As Integer = 125
    Friend RaccentGFINAL As Integer = 125
    Friend RaccentBFINAL As Integer = 125
    Friend HsweatRFINAL As Integer = 0
    Friend HsweatGFINAL As Integer = 0
    Friend HsweatBFINAL As Integer = 0
    Friend HcolorRFINAL As Integer = 255
    Friend HcolorGFINAL As Integer = 255
    Friend HcolorBFINAL As Integer = 255
    Friend HaccentRFINAL As Integer = 125
    Friend HaccentGFINAL As Integer = 125
    Friend HaccentBFINAL As Integer = 125
    Friend TsweatRFINAL As Integer = 255
    Friend TsweatGFINAL As Integer = 255
    Friend TsweatBFINAL As Integer = 255
    Friend TcolorRFINAL As Integer = 0
    Friend TcolorGFINAL As Integer = 0
    Friend TcolorBFINAL As Integer = 0
    Friend TaccentRFINAL As Integer = 125
    Friend TaccentGFINAL As Integer = 125
    Friend TaccentBFINAL As Integer = 125
    ''' <summary>
    ''' Sound and Sound_is are separate fields; neither is derived from the other here.
    ''' </summary>
    Friend Sound As Boolean = False
    ''' <summary>
    ''' simspeed is a Decimal starting at 1 and speeed is an Integer starting at 3000; they are
    ''' independent fields and neither is computed from the other here.
    ''' </summary>
    Friend simspeed As Decimal = 1
    Friend seconds As Integer = 0
    Friend Sound_is As String = ""
    ''' <summary>
    ''' Integer counterparts of the pen time strings, four slots per side like them, all starting at
    ''' 0.
    ''' </summary>
    Friend vpen1secs As Integer = 0
    Friend vpen2secs As Integer = 0
    Friend vpen3secs As Integer = 0
    Friend vpen4secs As Integer = 0
    Friend hpen1secs As Integer = 0
    Friend hpen2secs As Integer = 0
    Friend hpen3secs As Integer = 0
    Friend hpen4secs As Integer = 0
    Friend TimeSpent As Integer = 0

    Friend speeed As Integer = 3000


    Friend infractor As String = ""
    Friend freetoadvance As Boolean = False

    ''' <summary>
    ''' Arrays declared without a size are Nothing until other code assigns one, so reading Length
    ''' or an element before that raises NullReferenceException; their size is whatever the assigned
    ''' array has.
    ''' </summary>
    Friend vraw() As String
    Friend loadraw() As String
    Friend hraw() As String
    Friend firstname() As String
    Friend lastname() As String
    ''' <summary>
    ''' From here most fields have no initializer and take the type default: False for Boolean, 0
    ''' for Integer and Decimal, Nothing for String; in VB the = operator treats a Nothing string as
    ''' equal to "", but calling Length or Trim on it throws.
    ''' </summary>
    Friend HasThirdDeveloper As Boolean
    ''' <summary>
    ''' Three independent Integers, each 0 until set; nothing here ties them to Dice or limits their
    ''' range.
    ''' </summary>
    Friend reddice As Integer
    Friend whitedice As Integer
    Friend yellowdice As Integer
    Friend faceoffwinner As String
    Friend assist1 As String
    Friend hurtgoalie As String
    Friend assist2 As String
    Friend puckcarrier As String
    Friend vpenrat As Decimal
    Friend hpenrat As Decimal

    ''' <summary>
    ''' These fields store values, not generators, so each keeps its last value until overwritten.
    ''' </summary>
    Friend passISstolen As Boolean
    Friend randomPnumber As Integer
    Friend randomSHnumber As Integer
    Friend randomPMnumber As Integer
    Friend randomPIMnumber As Integer
    Friend randomGPnumber As Integer
    Friend randomSVnumber As Integer

    Friend countmagic As Integer
    Friend tempfirstname As String
    Friend templastname As String
    Friend tempfullname As String
    Friend jcrew As Integer
    Friend LN As Integer

    ''' <summary>
    ''' vgoaliewas and hgoaliewas start at 0; goalie numbering elsewhere here runs 1 to 3 in some
    ''' fields and 0 to 2 in others, so 0 is a valid goalie number in one scheme and not in the
    ''' other.
    ''' </summary>
    Friend vgoaliewas As Integer
    Friend hgoaliewas As Integer
    Friend vgoalieishurt As Boolean
    Friend hgoalieishurt As Boolean
    Friend vputgoalieback As Boolean
    Friend hputgoalieback As Boolean

    Friend vgamemisconduct As Boolean
    Friend hgamemisconduct As Boolean

    Friend vFOWperc As Decimal
    Friend hFOWperc As Decimal

    Friend fightcount As Integer

    ''' <summary>
    ''' Four independent flags, a player flag and a goalie flag per side, all False by default.
    ''' </summary>
    Friend vTRADEplayer As Boolean
    Friend vTRADEgoalie As Boolean
    Friend hTRADEplayer As Boolean
    Friend hTRADEgoalie As Boolean

    ''' <summary>
    ''' Every traded stat, including PTS, G, PM, PIM, GP, ADJ and AGE, is held as a String, so
    ''' arithmetic needs a conversion first, and a plain string comparison orders "10" before "9".
    ''' </summary>
    Friend vtradedplayer As String
    Friend vtradedPTS As String
    Friend vtradedG As String
    Friend vtradedPM As String
    Friend vtradedPIM As String
    Friend vtradedGP As String
    Friend vtradedADJ As String
    Friend vtradedAGE As String

    ''' <summary>
    ''' One Integer per side, 0 until assigned.
    ''' </summary>
    Friend vtraderteamlength As Integer

    Friend htraderteamlength As Integer

    Friend htradedplayer As String
    Friend htradedPTS As String
    Friend htradedG As String
    Friend htradedPM As String
    Friend htradedPIM As String
    Friend htradedGP As String
    Friend htradedADJ As String
    Friend htradedAGE As String

    Friend isabreakaway As Boolean
    Friend LongtextPause As Boolean

    'Penalty Highlights
    Friend vpennameHIGHLINE As String
    ''' <summary>
    ''' Each side has a HIGHLINE name String and rating Decimal, kept apart from vpenname and
    ''' vpenrat above, so writing one pair leaves the other unchanged.
    ''' </summary>
    Friend vpenratHIGHLINE As Decimal
    Friend hpennameHIGHLINE As String
    Friend hpenratHIGHLINE As Decimal
    Friend haveweopened As Boolean

    Friend antitime As String

    ''' <summary>
    ''' Per side, the max value and the formula value are separate Integers, so changing one does
    ''' not update the other; both start at 0.
    ''' </summary>
    Friend vshootoutmax As Integer
    Friend hshootoutmax As Integer
    Friend vshootoutmaxformula As Integer
    Friend hshootoutmaxformula As Integer
    Friend vgshootoutname As String
    Friend hgshootoutname As String
    Friend vpasserrating As Integer
    Friend hpasserrating As Integer
    Friend vdefendrating As Integer
    Friend hdefendrating As Integer

    ''' <summary>
    ''' The taker names and good flags are independent per side, so both good flags can be True, or
    ''' both False, at the same time.
    ''' </summary>
    Friend vfaceofftaker As String
    Friend hfaceofftaker As String
    Friend vfaceoffgood As Boolean
    Friend hfaceoffgood As Boolean

    Friend goalieforfo As String
    Friend faceofflocation As Integer

    ''' <summary>
    ''' Goalie ratings are numbered 1 to 3 per side, like gp, hotmod and shootoutSV, not 0 to 2 like
    ''' the tempinj flags and the vgstatus array.
    ''' </summary>
    Friend vgoalie1rating As Integer
    Friend vgoalie2rating As Integer
    Friend vgoalie3rating As Integer
    Friend hgoalie1rating As Integer
    Friend hgoalie2rating As Integer
    Friend hgoalie3rating As Integer

    ''' <summary>
    ''' Status per roster row: ten skaters a grid (0 to 9) and three goalies (0 to 2).
    ''' </summary>
    Friend vostatus(9) As String
    Friend vdstatus(9) As String
    Friend hostatus(9) As String
    Friend hdstatus(9) As String
    Friend vgstatus(2) As String
    Friend hgstatus(2) As String

    ''' <summary>
    ''' These arrays have the same bounds as the status arrays above, 0 to 9 for o and d rows and 0
    ''' to 2 for g, and every element starts as Nothing until assigned.
    ''' </summary>
    Friend voINJstatus(9) As String
    Friend vdINJstatus(9) As String
    Friend hoINJstatus(9) As String
    Friend hdINJstatus(9) As String
    Friend vgINJstatus(2) As String
    Friend hgINJstatus(2) As String

    ''' <summary>
    ''' Team-level counters starting at 0, like the ppg and shg counters just below; they are
    ''' separate from the per-player v1ppg to h20shg fields, so nothing here keeps team totals and
    ''' per-player counts in step.
    ''' </summary>
    Friend vfow As Integer
    Friend hfow As Integer
    Friend vPPcount As Integer
    Friend hPPcount As Integer

    Friend vppg As Integer
    Friend hppg As Integer
    Friend vshg As Integer
    Friend hshg As Integer

    ''' <summary>
    ''' Long names cover 20 skaters and 3 goalies per side, and each starts as Nothing until
    ''' assigned.
    ''' </summary>
    Friend vp1longname As String
    Friend vp2longname As String
    Friend vp3longname As String
    Friend vp4longname As String
    Friend vp5longname As String
    Friend vp6longname As String
    Friend vp7longname As String
    Friend vp8longname As String
    Friend vp9longname As String
    Friend vp10longname As String
    Friend vp11longname As String
    Friend vp12longname As String
    Friend vp13longname As String
    Friend vp14longname As String
    Friend vp15longname As String
    Friend vp16longname As String
    Friend vp17longname As String
    Friend vp18longname As String
    Friend vp19longname As String
    Friend vp20longname As String
    Friend vg1longname As String
    Friend vg2longname As String
    Friend vg3longname As String

    Friend hp1longname As String
    Friend hp2longname As String
    Friend hp3longname As String
    Friend hp4longname As String
    Friend hp5longname As String
    Friend hp6longname As String
    Friend hp7longname As String
    Friend hp8longname As String
    Friend hp9longname As String
    Friend hp10longname As String
    Friend hp11longname As String
    Friend hp12longname As String
    Friend hp13longname As String
    Friend hp14longname As String
    Friend hp15longname As String
    Friend hp16longname As String
    Friend hp17longname As String
    Friend hp18longname As String
    Friend hp19longname As String
    Friend hp20longname As String
    Friend hg1longname As String
    Friend hg2longname As String
    Friend hg3longname As String

    ''' <summary>
    ''' Line swap state per side is a flag plus two Strings, A and B, starting as False and Nothing.
    ''' </summary>
    Friend vlineswapNOW As Boolean
    Friend hlineswapNOW As Boolean
    Friend vlineswapvalueA As String
    Friend hlineswapvalueA As String
    Friend vlineswapvalueB As String
    Friend hlineswapvalueB As String

    ''' <summary>
    ''' Per-player ppg and shg for slots 1 to 20 have no initializer but still start at 0, the same
    ''' as the explicitly zeroed stat fields above.
    ''' </summary>
    Friend v1ppg As Integer
    Friend v2ppg As Integer
    Friend v3ppg As Integer
    Friend v4ppg As Integer
    Friend v5ppg As Integer
    Friend v6ppg As Integer
    Friend v7ppg As Integer
    Friend v8ppg As Integer
    Friend v9ppg As Integer
    Friend v10ppg As Integer
    Friend v11ppg As Integer
    Friend v12ppg As Integer
    Friend v13ppg As Integer
    Friend v14ppg As Integer
    Friend v15ppg As Integer
    Friend v16ppg As Integer
    Friend v17ppg As Integer
    Friend v18ppg As Integer
    Friend v19ppg As Integer
    Friend v20ppg As Integer
    Friend v1shg As Integer
    Friend v2shg As Integer
    Friend v3shg As Integer
    Friend v4shg As Integer
    Friend v5shg As Integer
    Friend v6shg As Integer
    Friend v7shg As Integer
    Friend v8shg As Integer
    Friend v9shg As Integer
    Friend v10shg As Integer
    Friend v11shg As Integer
    Friend v12shg As Integer
    Friend v13shg As Integer
    Friend v14shg As Integer
    Friend v15shg As Integer
    Friend v16shg As Integer
    Friend v17shg As Integer
    Friend v18shg As Integer
    Friend v19shg As Integer
    Friend v20shg As Integer

    ''' <summary>
    ''' The h set mirrors the v set exactly, with 20 ppg and 20 shg fields.
    ''' </summary>
    Friend h1ppg As Integer
    Friend h2ppg As Integer
    Friend h3ppg As Integer
    Friend h4ppg As Integer
    Friend h5ppg As Integer
    Friend h6ppg As Integer
    Friend h7ppg As Integer
    Friend h8ppg As Integer
    Friend h9ppg As Integer
    Friend h10ppg As Integer
    Friend h11ppg As Integer
    Friend h12ppg As Integer
    Friend h13ppg As Integer
    Friend h14ppg As Integer
    Friend h15ppg As Integer
    Friend h16ppg As Integer
    Friend h17ppg As Integer
    Friend h18ppg As Integer
    Friend h19ppg As Integer
    Friend h20ppg As Integer
    Friend h1shg As Integer
    Friend h2shg As Integer
    Friend h3shg As Integer
    Friend h4shg As Integer
    Friend h5shg As Integer
    Friend h6shg As Integer
    Friend h7shg As Integer
    Friend h8shg As Integer
    Friend h9shg As Integer
    Friend h10shg As Integer
    Friend h11shg As Integer
    Friend h12shg As Integer
    Friend h13shg As Integer
    Friend h14shg As Integer
    Friend h15shg As Integer
    Friend h16shg As Integer
    Friend h17shg As Integer
    Friend h18shg As Integer
    Friend h19shg As Integer
    Friend h20shg As Integer

End Module
