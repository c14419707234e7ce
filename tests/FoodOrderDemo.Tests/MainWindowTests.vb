Imports FoodOrderDemo.My

Public Class MainWindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartReadsTheMenuAndSetsTheTitle()
        Dim m = StartMain()
        Assert.Equal("FoodOrder ( Host )", m.Text)
        Assert.Equal(11, UBound(TblGroup, 2) + 1)
        Assert.Equal("Starters", TblGroup(1, 0))
        Assert.Equal("Spring Rolls", TblMenu(1, 0))
    End Sub
End Class
