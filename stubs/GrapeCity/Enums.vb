' Stand-in for GrapeCity MultiRow / InputMan (written from the callers in 002): the enumerations.
' Several names are synonyms of one value, because the templates name the same setting differently.

Namespace GrapeCity.Win.Editors

    ''' <summary>How the candidate list of a text cell matches the typed text.</summary>
    Public Enum AutoCompleteMatchingMode
        StartsWith = 0
        Begins = 0
        PartialMatchHead = 0
        PrefixInsensitive = 0
        PrefixSearch = 0
        Contains = 1
        [Partial] = 1
        Anywhere = 1
        PartialMatchingByTokens = 1
        PartMatch = 1
        Regex = 2
    End Enum

    ''' <summary>What MaxLength counts: characters, or bytes in Shift_JIS.</summary>
    Public Enum LengthUnit
        Character = 0
        [Byte] = 1
        SingleByte = 1
    End Enum

    ''' <summary>What a number cell does with a value outside MinValue..MaxValue.
    ''' Notset raises DataError; CancelInput drops the input; AutoCorrect moves it to the nearest limit.</summary>
    <Flags()>
    Public Enum MaxMinBehavior
        Notset = 0
        CurrentCulture = 0
        CurrentSettings = 0
        CancelInput = 1
        SkipInvalidInput = 1
        AutoCorrect = 2
        Clamp = 2
        InRange = 2
        Cut = 2
        Both = 3
    End Enum

    ''' <summary>How digits past Fields.DecimalPart.MaxDigits are dropped. ByValue cuts them.</summary>
    Public Enum RoundPattern
        ByValue = 0
        AwayFromZero = 1
        Round = 1
        ToEven = 2
    End Enum

    ''' <summary>Which signs a number cell accepts: Plus and Positive refuse negative input.</summary>
    Public Enum ValueSignControl
        Minus = 0
        Minus_6_System_Convention = 0
        Plus = 1
        Positive = 1
    End Enum

End Namespace

Namespace GrapeCity.Win.MultiRow

    ''' <summary>Values follow System.Drawing.ContentAlignment; NotSet inherits.</summary>
    Public Enum MultiRowContentAlignment
        NotSet = 0
        MiddleLeft = 16
        MiddleCenter = 32
        MiddleRight = 64
    End Enum

    Public Enum MultiRowTriState
        NotSet = 0
        [True] = 1
    End Enum

    ''' <summary>Any style but None draws a one-pixel line.</summary>
    Public Enum LineStyle
        None = 0
        Thin = 1
    End Enum

    Public Enum GradientStyle
        None = 0
    End Enum

    Public Enum GradientDirection
        Forward = 0
    End Enum

    ''' <summary>Typing, F2, a click on the current cell or a double click opens the editor in both
    ''' modes; with EditProgrammatically (SelfMedication, JoutoShotoku) the grid also opens it on
    ''' entering a cell.</summary>
    Public Enum EditMode
        EditOnKeystrokeOrShortcutKey = 0
        EditProgrammatically = 1
    End Enum

    Public Enum ScrollBarMode
        None = 0
        Hide = 1
    End Enum

    Public Enum SplitMode
        None = 0
    End Enum

    Public Enum ResizeMode
        None = 0
    End Enum

    ''' <summary>Where a cell of an event lives.</summary>
    Public Enum CellScope
        ColumnHeader = 0
        Row = 1
    End Enum

End Namespace
