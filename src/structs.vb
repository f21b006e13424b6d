''' <summary>
''' Structures are value types, so assigning one copies every field.
''' </summary>
Public Structure TBlind
    Dim Break As Integer
    Dim Small As Integer
    Dim Big As Integer
    Dim Ante As Integer
End Structure

Public Structure TChip
    Dim Value As Integer
    Dim Amount As Integer
    Dim Pic As String
End Structure

''' <summary>
''' Change a player held in an array through its index, since edits to a local copy are lost.
''' </summary>
Public Structure TPlayer
    Dim Name As String
    Dim Phone As String
    Dim Cell As String
    Dim Email As String
    Dim Street As String
    Dim City As String
    Dim Prov As String
    Dim Country As String
    Dim Postal As String
    Dim FileSection As String
    Dim TableNum As Integer
    Dim SeatNum As Integer
    Dim Buyin As Boolean
    Dim Rebuy As Boolean
    Dim Addon As Boolean
    Dim Status As String
    Dim Rank As Integer
End Structure

''' <summary>
''' The value TBlind.Break holds for a level followed by a break, as ClassBlindsArray.GetBreak
''' returns it for a checked box.
''' </summary>
Public Enum TTypeBreak
    ttBreak = 1
End Enum
