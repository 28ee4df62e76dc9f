''' <summary>
''' Drives the Attr settings dialog as a user would and checks it against My.Settings and the design
''' file that NewApp builds. Each test starts from NewApp, which resets the settings. A test may
''' then store values before Open shows the dialog, so that the dialog fills every list from the
''' design file and selects the saved choices. Tests that press OK or Cancel read My.Settings
''' directly afterwards, and one reopens the dialog to prove that saved values come back. The
''' settings are shared by all tests, so each one relies on NewApp running first.
''' </summary>
Public Class AttrTests

    ''' <summary>
    ''' Reads each combo box's entries as text so that whole lists can be compared with string
    ''' arrays.
    ''' </summary>
    Private Shared Function Items(box As ComboBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray
    End Function

    <Fact>
    Public Sub Opening_FillsEveryListAndShowsTheSavedSettings()
        Dim app = NewApp()
        ' These are stored after NewApp's reset and before Open, so the dialog shows them on
        ' opening; the text-side level, colour, style and weight keep their defaults.
        PD_Hikidashi.My.Settings.LineLevel = "Leader"
        PD_Hikidashi.My.Settings.LineColor = 255
        PD_Hikidashi.My.Settings.LineStyle = "Dashed"
        PD_Hikidashi.My.Settings.LineWeight = 31
        PD_Hikidashi.My.Settings.TextTextStyle = "Note"
        PD_Hikidashi.My.Settings.LineSpace = 4.5

        Using dialog = Open(app)
            With dialog
                Assert.Equal({"Default", "Leader"}, Items(.cboLineLevel))
                Assert.Equal(Items(.cboLineLevel), Items(.cboTextLevel))
                ' There are 257 entries: ByLevel, then the colours 0 through 255.
                Assert.Equal(257, .cboLineColor.Items.Count)
                Assert.Equal({BYLEVEL, "0"}, Items(.cboLineColor).Take(2))
                Assert.Equal("255", Items(.cboTextColor).Last)
                Assert.Equal({BYLEVEL, "Dashed"}, Items(.cboLineLineStyle))
                Assert.Equal(Items(.cboLineLineStyle), Items(.cboTextLineStyle))
                ' There are 33 entries: ByLevel, then the weights 0 through 31.
                Assert.Equal(33, .cboTextWeight.Items.Count)
                Assert.Equal({BYLEVEL, "0"}, Items(.cboLineWeight).Take(2))
                Assert.Equal("31", Items(.cboLineWeight).Last)
                ' The text-style list opens with an empty entry for no style, followed by the
                ' file's styles.
                Assert.Equal({"", "Note"}, Items(.cboTextTextStyle))
                ' Fonts keep the design file's order, since NewApp adds Mincho before Gothic.
                Assert.Equal({"Mincho", "Gothic"}, Items(.cboTextFont))

                Assert.Equal("Leader", .cboLineLevel.Text)
                Assert.Equal("255", .cboLineColor.Text)
                Assert.Equal("Dashed", .cboLineLineStyle.Text)
                Assert.Equal("31", .cboLineWeight.Text)
                ' An empty saved level keeps the first level; ByLevel shows as its key.
                Assert.Equal("Default", .cboTextLevel.Text)
                Assert.Equal(BYLEVEL, .cboTextColor.Text)
                Assert.Equal(BYLEVEL, .cboTextLineStyle.Text)
                Assert.Equal(BYLEVEL, .cboTextWeight.Text)
                ' A saved text style shows its own font and sizes, locked.
                Assert.Equal("Note", .cboTextTextStyle.Text)
                Assert.Equal({"Gothic", "2.5", "2", "0.5"}, {.cboTextFont.Text, .txtTextHeight.Text, .txtTextWidth.Text, .txtTextSpacing.Text})
                Assert.False(.txtTextHeight.Enabled)
                Assert.Equal("4.5", .txtLineSpace.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub OK_SavesEachChoice_AndTheNextOpeningShowsThem()
        Dim app = NewApp()
        Using dialog = Open(app)
            With dialog
                .chkTextActive.Checked = True
                .cboLineLevel.Text = "Leader"
                .cboLineColor.Text = "7"
                .cboLineWeight.Text = "3"
                .cboTextColor.Text = BYLEVEL
                .cboTextLineStyle.Text = "Dashed"
                .cboTextFont.Text = "Mincho"
                .txtTextHeight.Text = "3.5"
                .txtTextWidth.Text = "3"
                .txtTextSpacing.Text = "0.25"
                .txtLineSpace.Text = "2"
                .btnOK.PerformClick()
                Assert.Equal(DialogResult.OK, .DialogResult)
            End With
        End Using

        With PD_Hikidashi.My.Settings
            Assert.True(.TextActive)
            Assert.False(.LineActive)
            Assert.Equal("Leader", .LineLevel)
            Assert.Equal(7, .LineColor)
            ' The line style was never touched, so it stayed ByLevel and is saved as the string
            ' "-1"; numeric settings such as TextColor and TextWeight store ByLevel as the number
            ' -1.
            Assert.Equal("-1", .LineStyle)
            Assert.Equal(3, .LineWeight)
            Assert.Equal(-1, .TextColor)
            Assert.Equal("Dashed", .TextStyle)
            Assert.Equal(-1, .TextWeight)
            Assert.Equal("", .TextTextStyle)
            Assert.Equal("Mincho", .TextFont)
            Assert.Equal({3.5, 3, 0.25, 2}, {.TextHeight, .TextWidth, .TextSpacing, .LineSpace})
        End With

        ' A second dialog on the same app reads back what OK saved.
        Using dialog = Open(app)
            With dialog
                Assert.True(.chkTextActive.Checked)
                ' The saved "-1" line style comes back as ByLevel.
                Assert.Equal({"Leader", "7", BYLEVEL, "3"}, {.cboLineLevel.Text, .cboLineColor.Text, .cboLineLineStyle.Text, .cboLineWeight.Text})
                Assert.Equal({BYLEVEL, "Dashed"}, {.cboTextColor.Text, .cboTextLineStyle.Text})
                Assert.Equal({"Mincho", "3.5", "3", "0.25", "2"}, {.cboTextFont.Text, .txtTextHeight.Text, .txtTextWidth.Text, .txtTextSpacing.Text, .txtLineSpace.Text})
            End With
        End Using
    End Sub

    <Fact>
    Public Sub OK_WithANonNumericHeight_SaysSo_AndKeepsTheDialogOpenWithNothingSaved()
        Using dialog = Open(NewApp())
            dialog.cboLineLevel.Text = "Leader"
            dialog.txtTextHeight.Text = "high"
            ' Closes the message box that OK opens.
            Dim shown As String = Nothing
            ' A Windows Forms timer ticks on this thread inside the message box's modal loop. It
            ' records the title of any form other than the dialog and closes that form, which lets
            ' PerformClick return. If no box opens, shown stays Nothing and the check below fails.
            Dim closer As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        Dim box = System.Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot dialog)
                                        If box IsNot Nothing Then shown = box.Text : box.Close()
                                    End Sub
            dialog.btnOK.PerformClick()
            closer.Dispose()
            Assert.Equal(dialog.Text, shown)
            Assert.True(dialog.Visible)
            ' After NewApp's reset LineLevel is empty and TextHeight is 1.0, so unchanged values
            ' show that even the valid level was not saved.
            Assert.Equal("", PD_Hikidashi.My.Settings.LineLevel)
            Assert.Equal(1.0, PD_Hikidashi.My.Settings.TextHeight)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ClosesAndSavesNothing()
        Using dialog = Open(NewApp())
            dialog.cboLineLevel.Text = "Leader"
            dialog.txtLineSpace.Text = "9"
            dialog.btnCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
            Assert.False(dialog.Visible)
        End Using
        ' This is read after the dialog is disposed: the reset defaults, an empty level and a line
        ' space of 1.0, are still in place.
        Assert.Equal("", PD_Hikidashi.My.Settings.LineLevel)
        Assert.Equal(1.0, PD_Hikidashi.My.Settings.LineSpace)
    End Sub

    <Fact>
    Public Sub EachActiveAttributesBox_GreysOutItsPanel()
        Dim app = NewApp()
        ' Stored before opening so that the line panel starts greyed out.
        PD_Hikidashi.My.Settings.LineActive = True
        Using dialog = Open(app)
            With dialog
                Assert.False(.panelLine.Enabled)
                .chkLineActive.Checked = False
                Assert.True(.panelLine.Enabled)
                .chkTextActive.Checked = True
                Assert.False(.panelText.Enabled)
                ' The text-text panel follows its own box: greyed out when checked and enabled
                ' again when cleared.
                .chkTextTextActive.Checked = True
                Assert.False(.panelTextText.Enabled)
                .chkTextTextActive.Checked = False
                Assert.True(.panelTextText.Enabled)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingATextStyle_FillsAndLocksItsValues_AndTheEmptyStyleUnlocksThem()
        Using dialog = Open(NewApp())
            With dialog
                Dim fields As Control() = {.cboTextFont, .txtTextHeight, .txtTextWidth, .txtTextSpacing}
                Assert.True(fields.All(Function(c) c.Enabled))
                ' Setting Text selects the matching style, which must copy its font, height, width
                ' and spacing into the fields and disable them.
                .cboTextTextStyle.Text = "Note"
                Assert.Equal({"Gothic", "2.5", "2", "0.5"}, fields.Select(Function(c) c.Text))
                Assert.True(fields.All(Function(c) Not c.Enabled))
                ' The empty entry is the no-style choice and enables the four fields again.
                .cboTextTextStyle.Text = ""
                Assert.True(fields.All(Function(c) c.Enabled))
            End With
        End Using
    End Sub
End Class
