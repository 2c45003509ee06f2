Imports Xunit

Public Class CampLibTests
    ''' <summary>
    ''' GetNumExt gives the ordinal suffix of the squadron and battalion numbers: a one-digit number
    ''' has no tens digit, and a tens digit of 1 gives "th".
    ''' </summary>
    <Fact>
    Public Sub GetNumExt_GivesTheOrdinalSuffix()
        Dim L As New CampLib
        Dim numbers = {1, 2, 3, 11, 12, 21, 112}

        Assert.Equal({"1st", "2nd", "3rd", "11th", "12th", "21st", "112th"}, numbers.Select(Function(n) n & L.GetNumExt(n)).ToArray())
    End Sub

    ''' <summary>
    ''' The DTC shows a steerpoint's action as ActionString's text and stores ActionInteger of that
    ''' text: a FAC steerpoint keeps its action.
    ''' </summary>
    <Fact>
    Public Sub ActionInteger_ReadsBackTheTextActionStringShows()
        Dim L As New CampLib
        Assert.Equal(30, L.ActionInteger(L.ActionString(30)))
    End Sub
End Class
