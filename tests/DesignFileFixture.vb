''' <summary>What the tests share: a stand-in design file to work on, and settings back at their defaults.</summary>
Module DesignFileFixture
    Public Const BYLEVEL As String = "【ByLevel】"

    ''' <summary>A design file with two levels, one line style, one text style, two fonts and
    ''' three views, the middle one closed. Settings are reset, as for a new user.</summary>
    Public Function NewApp() As MicroStationDGN.Application
        PD_Hikidashi.My.Settings.Reset()
        Dim app As New MicroStationDGN.Application
        Dim file = app.ActiveDesignFile
        file.AddNewLevel("Leader")
        file.LineStyles.Add(New LineStyle With {.Name = "Dashed"})
        Dim gothic As New Font With {.Name = "Gothic"}
        file.Fonts.Add(New Font With {.Name = "Mincho"})
        file.Fonts.Add(gothic)
        file.TextStyles.Add(New TextStyle With {.Name = "Note", .Font = gothic, .Height = 2.5, .Width = 2, .InterCharacterSpacing = 0.5})
        file.Views.Add(New MicroStationDGN.View With {.IsOpen = True})
        file.Views.Add(New MicroStationDGN.View With {.IsOpen = False})
        file.Views.Add(New MicroStationDGN.View With {.IsOpen = True})
        Return app
    End Function

    ''' <summary>Opens the dialog as the host does, so that its Load runs.</summary>
    Public Function Open(app As MicroStationDGN.Application) As Attr
        Dim dialog As New Attr(app)
        dialog.Show()
        Return dialog
    End Function
End Module
