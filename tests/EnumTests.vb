Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class EnumTests

    <Fact>
    Public Sub FlagsCombineAsDocumented()
        Dim sides As BorderSides = BorderSides.Left Or BorderSides.Top
        ' And keeps only the bits both sides share, so Left Or Top masked with Top gives Top.
        Assert.Equal(BorderSides.Top, sides And BorderSides.Top)
        ' Masking with Right gives None because that bit was never set.
        Assert.Equal(BorderSides.None, sides And BorderSides.Right)
        Assert.Equal(15, CInt(BorderSides.All))
        Assert.Equal(&H9, CInt(AllowAction.EnterEditMode Or AllowAction.ActivateCell))
    End Sub

    <Fact>
    Public Sub ValuesAndDefaultsAreAsDocumented()
        ' New on an enum gives its zero value, so these lines check which member is zero.
        Assert.Equal(GridAction.GridActionNone, New GridAction())
        Assert.Equal(AllowColSwapping.NotAllowed, New AllowColSwapping())
        Assert.Equal(AllowColMoving.Between, New AllowColMoving())
        Assert.Equal({0, 1, 2, 3, 4}, {CInt(ScrollStyle.SmoothAtRowBoundary), CInt(ScrollStyle.Immediate), CInt(ScrollStyle.SmoothAtAnyTime),
                                       CInt(ScrollStyle.SmoothAtRowBoundaryDeferred), CInt(ScrollStyle.SmoothAtAnyTimeDeferred)})
        Assert.Equal(0, RowColRegion.Equal)
        Assert.Equal(-1, RowColRegion.NotEqual)
    End Sub

End Class
