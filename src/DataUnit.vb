' Holds the program's data as shared fields of one class, so every form reads and writes the same
' single copy without creating an instance. Three structures describe a blind level, a player and
' a chip. The fields group file paths, colours, saved window positions, tournament rules, payouts
' and the player list. No field gets a value here: strings start as Nothing, numbers as zero and
' colours as empty.
Imports Microsoft.VisualBasic

Public Class DataUnit

    ' Used in Setup
    Public Structure TBlind
        Dim Small As Integer
        Dim Big As Integer
    End Structure

    ' Used in Players
    Public Structure TPlayer
        Dim ID As Integer
        Dim Name As String
        Dim Time As Integer                 ' Seconds
        ''' <summary>
        ''' Timer is a class, so copying a TPlayer copies only the reference, and both copies then
        ''' drive the same timer.
        ''' </summary>
        Dim Timer As System.Windows.Forms.Timer
        Dim MinutesLeft As Integer
        Dim SecondsLeft As Integer
        Dim Fading As Integer
        Dim LevelAvail As Integer
        Dim Color As System.Drawing.Color
        Dim Status As Integer
        Dim Live As Integer
        Dim Eliminator As Integer
        Dim Elimination As Integer
        Dim Finish As Integer
        Dim Winnings As Integer
    End Structure

    ' Used in Chips
    Public Structure TChip
        Dim Value As Integer
        Dim Color As System.Drawing.Color
        Dim Used As Integer
    End Structure

    ' BigSlick settings
    Public Shared ProgramDir As String
    Public Shared ProgramDataDir As String
    Public Shared FileBigSlickINI As String
    Public Shared FilePlayersINI As String
    Public Shared FileBackgroundPic As String
    Public Shared FileWarningSound As String
    Public Shared FileBlindSound As String

    Public Shared BackgroundLayout As Integer
    Public Shared BackgroundColor As System.Drawing.Color
    Public Shared LabelColor As System.Drawing.Color

    ' Window Positions
    Public Shared WindowMainLeft As Integer
    Public Shared WindowMainTop As Integer
    Public Shared WindowMainWidth As Integer
    Public Shared WindowMainHeight As Integer

    Public Shared WindowChipsLeft As Integer
    Public Shared WindowChipsTop As Integer

    Public Shared WindowPrefLeft As Integer
    Public Shared WindowPrefTop As Integer

    Public Shared WindowPlayersLeft As Integer
    Public Shared WindowPlayersTop As Integer
    Public Shared WindowPlayersHeight As Integer

    Public Shared WindowSetupLeft As Integer
    Public Shared WindowSetupTop As Integer
    Public Shared WindowSetupHeight As Integer

    Public Shared WindowPayoutLeft As Integer
    Public Shared WindowPayoutTop As Integer
    Public Shared WindowPayoutHeight As Integer

    Public Shared ProductKey As String

    ' Tournament Setup
    Public Shared BlindTime As Integer
    Public Shared WarningTime As Integer
    Public Shared CurrentLevel As Integer
    Public Shared NumBlinds As Integer
    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until ReDim sizes it; Prizes and Players
    ''' work the same way.
    ''' </summary>
    Public Shared Blinds() As Global.BigSlick.TBlind

    Public Shared BuyinDollar As Integer
    Public Shared BuyinChips As Integer

    Public Shared RebuyDollar As Integer
    Public Shared RebuyChips As Integer
    Public Shared RebuyLevel As Integer

    Public Shared AddonDollar As Integer
    Public Shared AddonChips As Integer
    Public Shared AddonLevel As Integer

    Public Shared NumChips As Integer

    Public Shared AdditionalPrizes As Integer
    Public Shared Rake As Integer
    Public Shared NumPrizes As Integer
    Public Shared Prizes() As Integer
    ''' <summary>
    ''' Chips(9) allocates ten slots, indexes 0 to 9, when the class is first used.
    ''' </summary>
    Public Shared Chips(9) As Global.BigSlick.TChip

    ' Players
    Public Shared NumTables As Integer
    Public Shared NumPlayers As Integer
    ''' <summary>
    ''' TPlayer is a value type, so setting Players(i).Name changes the array element, but a For
    ''' Each variable or a local copy changes only the copy.
    ''' </summary>
    Public Shared Players() As Global.BigSlick.TPlayer

End Class
