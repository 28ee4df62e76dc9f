''' <summary>
''' Does the hosting CAD program's part: hands PD_Hikidashi a design file (here the stand-in in
''' stubs/MicroStationDGN), calls FuncPD, and opens the settings dialog twice.
''' </summary>
Module Program
    ''' <summary>
    ''' Windows Forms expects its dialogs to run on a single-threaded apartment thread, and
    ''' ShowDialog below opens one.
    ''' </summary>
    <STAThread>
    Sub Main()
        Dim app As New MicroStationDGN.Application
        With app.ActiveDesignFile
            .AddNewLevel("Leader")
            .LineStyles.Add(New LineStyle With {.Name = "Dashed"})
            .LineStyles.Add(New LineStyle With {.Name = "Dotted"})
            Dim gothic As New Font With {.Name = "Gothic"}
            .Fonts.Add(gothic)
            .Fonts.Add(New Font With {.Name = "Mincho"})
            .TextStyles.Add(New TextStyle With {.Name = "Note", .Font = gothic, .Height = 2.5, .Width = 2, .InterCharacterSpacing = 0.5})
            ' There are three views and the middle one is closed, so the redraw counts printed
            ' later show which views AddTextElement redrew.
            For Each open In {True, False, True}
                .Views.Add(New View With {.IsOpen = open})
            Next
        End With

        Dim func As New FuncPD
        ' Balloon is new and Leader was added above, so the levels printed are Default, Leader and
        ' Balloon, with no duplicate.
        func.CreateLevel(app, "Balloon")
        func.CreateLevel(app, "Leader")
        Dim levels = app.ActiveDesignFile.Levels
        ' The object model's collections count from 1, hence 1 To Count.
        For i = 1 To levels.Count
            Console.WriteLine("Level {0}: {1}", i, levels.Item(i).Name)
        Next

        Dim element = func.AddTextElement(app, "PD-101", 100, 50, MsdTextJustification.msdTextJustificationLeftBottom)
        Console.WriteLine("Text ""{0}"" at ({1}, {2}, {3}), {4}, {5} element(s) in the model",
                          element.Text, element.Origin.X, element.Origin.Y, element.Origin.Z,
                          element.TextStyle.Justification, app.ActiveModelReference.Elements.Count)
        Dim views = app.ActiveDesignFile.Views
        For i = 1 To views.Count
            Console.WriteLine("View {0}: open {1}, redrawn {2} time(s)", i, views.Item(i).IsOpen, views.Item(i).RedrawCount)
        Next

        ' Each pass builds a fresh dialog, so the second opening reads whatever settings the first
        ' saved on OK; Using disposes each one.
        For opening = 1 To 2
            Using dialog As New Attr(app)
                Console.WriteLine("Attr, opening {0}: {1}", opening, dialog.ShowDialog())
            End Using
        Next
    End Sub
End Module
