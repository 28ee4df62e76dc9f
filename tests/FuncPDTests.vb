''' <summary>
''' Checks FuncPD's three helpers against the design file from NewApp, reading the results back
''' through its Levels, the active model's elements and the views' redraw counts.
''' </summary>
Public Class FuncPDTests

    <Fact>
    Public Sub CreateLevel_AddsAMissingLevel_AndGivesBackAnExistingOne()
        Dim app = NewApp()
        Dim levels = app.ActiveDesignFile.Levels

        Dim added = New FuncPD().CreateLevel(app, "Dimension")
        Assert.Equal("Dimension", added.Name)
        Assert.Same(added, levels.Find("Dimension"))
        ' Default and Leader were already there, so exactly one level was added.
        Assert.Equal(3, levels.Count)

        ' Leader is item 2, after Default; asking for it again returns that same object and adds
        ' nothing.
        Assert.Same(levels.Item(2), New FuncPD().CreateLevel(app, "Leader"))
        Assert.Equal(3, levels.Count)
    End Sub

    <Fact>
    Public Sub AddTextElement_PutsTheTextAtXYIntoTheActiveModel_AndRedraws()
        Dim app = NewApp()

        Dim element = New FuncPD().AddTextElement(app, "A-1", 10.5, -2, MsdTextJustification.msdTextJustificationRightBottom)

        Assert.Equal({element}, app.ActiveModelReference.Elements)
        Assert.Equal("A-1", element.Text)
        Assert.Equal({10.5, -2, 0}, {element.Origin.X, element.Origin.Y, element.Origin.Z})
        Assert.Equal(MsdTextJustification.msdTextJustificationRightBottom, element.TextStyle.Justification)
        Assert.Equal(1, app.ActiveDesignFile.Views.Item(1).RedrawCount)
    End Sub

    <Fact>
    Public Sub ViewRedraw_RedrawsTheOpenViews_AndSkipsTheClosedOnes()
        Dim app = NewApp()

        Call New FuncPD().ViewRedraw(app)

        Dim views = app.ActiveDesignFile.Views
        ' NewApp's views are open, closed and open, so only the closed middle one is never
        ' redrawn.
        Assert.Equal({1, 0, 1}, {views.Item(1).RedrawCount, views.Item(2).RedrawCount, views.Item(3).RedrawCount})
    End Sub
End Class
