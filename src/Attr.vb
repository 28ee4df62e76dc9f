''' <summary>
''' Dialog for editing the line and text attribute settings kept in My.Settings, using the active
''' MicroStation design file to fill its choice lists. On Load it fills the combo boxes from the
''' file's levels, line styles, text styles and fonts, plus fixed color and weight ranges, and then
''' restores the saved values. OK checks the numeric fields and writes every control back to
''' My.Settings, while Cancel writes nothing. A ByLevel entry in the color, line style and weight
''' lists maps to -1, or "-1" for line styles, in both directions. Choosing a text style fills and
''' locks the font and size fields.
''' </summary>
Public Class Attr
    ''' <summary>
    ''' Marker entry shown in the color, line style and weight lists; Load and OK translate it to
    ''' and from the -1 or "-1" stored in settings, so the two places must compare against this same
    ''' text.
    ''' </summary>
    Private BYLEVEL_KEY As String = "【ByLevel】"

    ''' <summary>
    ''' Set once by the constructor and read by Load and by the text style handler to look up the
    ''' active design file.
    ''' </summary>
    Private MSApp As MicroStationDGN.Application

    Public Sub New(ByVal app As MicroStationDGN.Application)
        InitializeComponent()

        MSApp = app
    End Sub

    Private Sub Attr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer = 0
        Dim clrTable As MicroStationDGN.ColorTable
        Dim lvls As MicroStationDGN.Levels = MSApp.ActiveDesignFile.Levels
        Dim lin As MicroStationDGN.LineStyles
        Dim txts As MicroStationDGN.TextStyles
        Dim fnts As MicroStationDGN.Fonts
        ' Design file collections are 1-based here, so the loop runs from 1 to Count; each level
        ' name goes into both the line and the text level lists.
        For i = 1 To lvls.Count
            Me.cboLineLevel.Items.Add(lvls.Item(i).Name)
            Me.cboTextLevel.Items.Add(lvls.Item(i).Name)
        Next
        ' The first level is the default choice and is replaced below when a level name has been
        ' saved.
        cboLineLevel.Text = lvls.Item(1).Name
        cboTextLevel.Text = lvls.Item(1).Name


        clrTable = MSApp.ActiveDesignFile.ExtractColorTable
        cboLineColor.Items.Add(BYLEVEL_KEY)          '[ByLevel]
        cboTextColor.Items.Add(BYLEVEL_KEY)          '[ByLevel]
        ' Color numbers are added as text; together with the entry added after the loop, each list
        ' offers ByLevel followed by 0 through 255.
        For i = 0 To 254
            cboLineColor.Items.Add(i.ToString)
            cboTextColor.Items.Add(i.ToString)
        Next
        cboLineColor.Items.Add(255)
        cboTextColor.Items.Add(255)

        lin = MSApp.ActiveDesignFile.LineStyles
        cboLineLineStyle.Items.Add(BYLEVEL_KEY)           '[ByLevel]
        cboTextLineStyle.Items.Add(BYLEVEL_KEY)           '[ByLevel]
        For i = 1 To lin.Count
            cboLineLineStyle.Items.Add(lin.Item(i).Name)
            cboTextLineStyle.Items.Add(lin.Item(i).Name)
        Next

        cboLineWeight.Items.Add(BYLEVEL_KEY)          '[ByLevel]
        cboTextWeight.Items.Add(BYLEVEL_KEY)          '[ByLevel]
        ' Weights 0 through 31 follow the ByLevel entry.
        For i = 0 To 31
            cboLineWeight.Items.Add(i.ToString)
            cboTextWeight.Items.Add(i.ToString)
        Next
        txts = MSApp.ActiveDesignFile.TextStyles
        ' The empty first entry means no text style, which leaves font, height, width and spacing
        ' to be set by hand.
        cboTextTextStyle.Items.Add("")
        For i = 1 To txts.Count
            cboTextTextStyle.Items.Add(txts.Item(i).Name)
        Next
        fnts = MSApp.ActiveDesignFile.Fonts
        For i = 1 To fnts.Count
            cboTextFont.Items.Add(fnts.Item(i).Name)
        Next

        ' Setting Checked raises CheckedChanged when the value changes, so the matching panel's
        ' enabled state follows the restored setting.
        chkLineActive.Checked = My.Settings.LineActive
        chkTextActive.Checked = My.Settings.TextActive
        chkTextTextActive.Checked = My.Settings.TextTextActive


        ' An empty saved level keeps the first level chosen above.
        If My.Settings.LineLevel.Length > 0 Then cboLineLevel.Text = My.Settings.LineLevel
        ' A stored color of -1 selects ByLevel; for example, 3 shows as "3" and -1 shows as the
        ' marker.
        If My.Settings.LineColor > -1 Then
            cboLineColor.Text = My.Settings.LineColor.ToString
        Else
            cboLineColor.Text = BYLEVEL_KEY
        End If
        ' Line style is stored by name, so its ByLevel marker is the string "-1" rather than a
        ' number.
        If My.Settings.LineStyle <> "-1" Then
            cboLineLineStyle.Text = My.Settings.LineStyle
        Else
            cboLineLineStyle.Text = BYLEVEL_KEY
        End If
        If My.Settings.LineWeight > -1 Then
            cboLineWeight.Text = My.Settings.LineWeight.ToString
        Else
            cboLineWeight.Text = BYLEVEL_KEY
        End If

        If My.Settings.TextLevel.Length > 0 Then cboTextLevel.Text = My.Settings.TextLevel
        If My.Settings.TextColor > -1 Then
            cboTextColor.Text = My.Settings.TextColor.ToString
        Else
            cboTextColor.Text = BYLEVEL_KEY
        End If
        If My.Settings.TextStyle <> "-1" Then
            ' TextStyle holds the text's line style, which belongs in the line style list; the
            ' text style name is kept separately in TextTextStyle.
            cboTextLineStyle.Text = My.Settings.TextStyle
        Else
            cboTextLineStyle.Text = BYLEVEL_KEY
        End If
        If My.Settings.TextWeight > -1 Then
            cboTextWeight.Text = My.Settings.TextWeight.ToString
        Else
            cboTextWeight.Text = BYLEVEL_KEY
        End If
        cboTextTextStyle.Text = My.Settings.TextTextStyle
        ' With a saved text style, the font and sizes are read from that style in the design file,
        ' looked up by name, and the separately saved font and sizes are not shown.
        If cboTextTextStyle.Text.Length > 0 Then
            cboTextFont.Text = MSApp.ActiveDesignFile.TextStyles.Item(cboTextTextStyle.Text).Font.Name
            txtTextHeight.Text = MSApp.ActiveDesignFile.TextStyles.Item(cboTextTextStyle.Text).Height.ToString
            txtTextWidth.Text = MSApp.ActiveDesignFile.TextStyles.Item(cboTextTextStyle.Text).Width.ToString
            txtTextSpacing.Text = MSApp.ActiveDesignFile.TextStyles.Item(cboTextTextStyle.Text).InterCharacterSpacing.ToString
        Else
            cboTextFont.Text = My.Settings.TextFont
            txtTextHeight.Text = My.Settings.TextHeight.ToString
            txtTextWidth.Text = My.Settings.TextWidth.ToString
            txtTextSpacing.Text = My.Settings.TextSpacing.ToString
        End If


        txtLineSpace.Text = My.Settings.LineSpace.ToString

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The sizes are checked before anything is saved: one that is not a number keeps the dialog
        ' open and leaves every setting as it was.
        If Not (IsNumeric(txtTextHeight.Text) And IsNumeric(txtTextWidth.Text) And IsNumeric(txtTextSpacing.Text) And IsNumeric(txtLineSpace.Text)) Then
            MessageBox.Show("高さ、幅、文字間隔、行間には数値を入力してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        My.Settings.LineActive = chkLineActive.Checked
        My.Settings.TextActive = chkTextActive.Checked
        My.Settings.TextTextActive = chkTextTextActive.Checked

        My.Settings.LineLevel = cboLineLevel.Text
        ' The ByLevel marker is stored as -1 and any other entry as its number, so "12" is stored
        ' as 12.
        If cboLineColor.Text = BYLEVEL_KEY Then
            My.Settings.LineColor = -1
        Else
            My.Settings.LineColor = CInt(cboLineColor.Text)
        End If
        ' Line style names are saved as typed or chosen; only the marker becomes "-1".
        If cboLineLineStyle.Text = BYLEVEL_KEY Then
            My.Settings.LineStyle = "-1"
        Else
            My.Settings.LineStyle = cboLineLineStyle.Text
        End If
        If cboLineWeight.Text = BYLEVEL_KEY Then
            My.Settings.LineWeight = -1
        Else
            My.Settings.LineWeight = CInt(cboLineWeight.Text)
        End If

        My.Settings.TextLevel = cboTextLevel.Text
        If cboTextColor.Text = BYLEVEL_KEY Then
            My.Settings.TextColor = -1
        Else
            My.Settings.TextColor = CInt(cboTextColor.Text)
        End If
        If cboTextLineStyle.Text = BYLEVEL_KEY Then
            My.Settings.TextStyle = "-1"
        Else
            My.Settings.TextStyle = cboTextLineStyle.Text
        End If
        If cboTextWeight.Text = BYLEVEL_KEY Then
            My.Settings.TextWeight = -1
        Else
            My.Settings.TextWeight = CInt(cboTextWeight.Text)
        End If
        ' An empty text style name is saved as is and means the font and sizes below apply.
        My.Settings.TextTextStyle = cboTextTextStyle.Text
        My.Settings.TextFont = cboTextFont.Text
        ' CDbl uses the current culture, as IsNumeric above does.
        My.Settings.TextHeight = CDbl(txtTextHeight.Text)
        My.Settings.TextWidth = CDbl(txtTextWidth.Text)
        My.Settings.TextSpacing = CDbl(txtTextSpacing.Text)


        My.Settings.LineSpace = CDbl(txtLineSpace.Text)

        ' Setting DialogResult lets a caller of ShowDialog tell that the settings were written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel leaves My.Settings untouched, since only the OK handler writes to it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboLineColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLineColor.SelectedIndexChanged
        If cboLineColor.Text = BYLEVEL_KEY Then
            cboLineColor.Text = BYLEVEL_KEY
        End If
    End Sub

    Private Sub cboTextColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTextColor.SelectedIndexChanged
        If cboTextColor.Text = BYLEVEL_KEY Then
            cboTextColor.Text = BYLEVEL_KEY
        End If
    End Sub

    Private Sub chkLineActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLineActive.CheckedChanged
        ' When the box is checked, the fields in the line panel are locked.
        panelLine.Enabled = Not (chkLineActive.Checked)
    End Sub

    Private Sub chkTextActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTextActive.CheckedChanged
        ' When the box is checked, the fields in the text panel are locked.
        panelText.Enabled = Not (chkTextActive.Checked)
    End Sub

    Private Sub cboTextTextStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTextTextStyle.SelectedIndexChanged
        ' A named style supplies font, height, width and spacing, so these fields show its values
        ' and are locked; choosing the empty entry unlocks them but keeps the values last shown.
        If cboTextTextStyle.Text.Length > 0 Then
            With MSApp.ActiveDesignFile.TextStyles.Item(cboTextTextStyle.Text)
                cboTextFont.Text = .Font.Name
                txtTextHeight.Text = .Height.ToString
                txtTextWidth.Text = .Width.ToString
                txtTextSpacing.Text = .InterCharacterSpacing.ToString
            End With
            cboTextFont.Enabled = False
            txtTextHeight.Enabled = False
            txtTextWidth.Enabled = False
            txtTextSpacing.Enabled = False
        Else
            cboTextFont.Enabled = True
            txtTextHeight.Enabled = True
            txtTextWidth.Enabled = True
            txtTextSpacing.Enabled = True
        End If
    End Sub

    Private Sub chkTextTextActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTextTextActive.CheckedChanged
        ' When the box is checked, the fields in the text style panel are locked.
        panelTextText.Enabled = Not (chkTextTextActive.Checked)
    End Sub
End Class
