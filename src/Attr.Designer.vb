<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Attr
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpLine = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLineSpace = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panelLine = New System.Windows.Forms.Panel()
        Me.lblLineWeight = New System.Windows.Forms.Label()
        Me.cboLineWeight = New System.Windows.Forms.ComboBox()
        Me.lblLineLineStyle = New System.Windows.Forms.Label()
        Me.cboLineLineStyle = New System.Windows.Forms.ComboBox()
        Me.cboLineColor = New System.Windows.Forms.ComboBox()
        Me.lblLineColor = New System.Windows.Forms.Label()
        Me.lblLineLevel = New System.Windows.Forms.Label()
        Me.cboLineLevel = New System.Windows.Forms.ComboBox()
        Me.chkLineActive = New System.Windows.Forms.CheckBox()
        Me.tpText1 = New System.Windows.Forms.TabPage()
        Me.panelText = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboTextWeight = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTextLineStyle = New System.Windows.Forms.ComboBox()
        Me.cboTextColor = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTextLevel = New System.Windows.Forms.ComboBox()
        Me.chkTextActive = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.panelTextText = New System.Windows.Forms.Panel()
        Me.lblTextFont = New System.Windows.Forms.Label()
        Me.cboTextFont = New System.Windows.Forms.ComboBox()
        Me.lblTextHeight = New System.Windows.Forms.Label()
        Me.lblTextTextStyle = New System.Windows.Forms.Label()
        Me.lblTextWidth = New System.Windows.Forms.Label()
        Me.cboTextTextStyle = New System.Windows.Forms.ComboBox()
        Me.txtTextWidth = New System.Windows.Forms.TextBox()
        Me.txtTextSpacing = New System.Windows.Forms.TextBox()
        Me.lblTextInterval = New System.Windows.Forms.Label()
        Me.txtTextHeight = New System.Windows.Forms.TextBox()
        Me.chkTextTextActive = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpLine.SuspendLayout()
        Me.panelLine.SuspendLayout()
        Me.tpText1.SuspendLayout()
        Me.panelText.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.panelTextText.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(112, 282)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 21)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(76, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 21)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpLine)
        Me.TabControl1.Controls.Add(Me.tpText1)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(3, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(259, 247)
        Me.TabControl1.TabIndex = 1
        '
        'tpLine
        '
        Me.tpLine.Controls.Add(Me.Label6)
        Me.tpLine.Controls.Add(Me.txtLineSpace)
        Me.tpLine.Controls.Add(Me.Label5)
        Me.tpLine.Controls.Add(Me.panelLine)
        Me.tpLine.Controls.Add(Me.chkLineActive)
        Me.tpLine.Location = New System.Drawing.Point(4, 21)
        Me.tpLine.Name = "tpLine"
        Me.tpLine.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLine.Size = New System.Drawing.Size(251, 222)
        Me.tpLine.TabIndex = 0
        Me.tpLine.Text = "線属性"
        Me.tpLine.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 24)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "↑距離はアプリケーションの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　主単位によります"
        '
        'txtLineSpace
        '
        Me.txtLineSpace.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLineSpace.Location = New System.Drawing.Point(110, 160)
        Me.txtLineSpace.Name = "txtLineSpace"
        Me.txtLineSpace.Size = New System.Drawing.Size(70, 19)
        Me.txtLineSpace.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "文字列との行間:"
        '
        'panelLine
        '
        Me.panelLine.Controls.Add(Me.lblLineWeight)
        Me.panelLine.Controls.Add(Me.cboLineWeight)
        Me.panelLine.Controls.Add(Me.lblLineLineStyle)
        Me.panelLine.Controls.Add(Me.cboLineLineStyle)
        Me.panelLine.Controls.Add(Me.cboLineColor)
        Me.panelLine.Controls.Add(Me.lblLineColor)
        Me.panelLine.Controls.Add(Me.lblLineLevel)
        Me.panelLine.Controls.Add(Me.cboLineLevel)
        Me.panelLine.Location = New System.Drawing.Point(6, 31)
        Me.panelLine.Name = "panelLine"
        Me.panelLine.Size = New System.Drawing.Size(238, 117)
        Me.panelLine.TabIndex = 10
        '
        'lblLineWeight
        '
        Me.lblLineWeight.AutoSize = True
        Me.lblLineWeight.Location = New System.Drawing.Point(6, 89)
        Me.lblLineWeight.Name = "lblLineWeight"
        Me.lblLineWeight.Size = New System.Drawing.Size(48, 12)
        Me.lblLineWeight.TabIndex = 9
        Me.lblLineWeight.Text = "線幅(&W):"
        '
        'cboLineWeight
        '
        Me.cboLineWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineWeight.FormattingEnabled = True
        Me.cboLineWeight.ItemHeight = 12
        Me.cboLineWeight.Location = New System.Drawing.Point(56, 85)
        Me.cboLineWeight.MaxDropDownItems = 20
        Me.cboLineWeight.Name = "cboLineWeight"
        Me.cboLineWeight.Size = New System.Drawing.Size(87, 20)
        Me.cboLineWeight.TabIndex = 8
        '
        'lblLineLineStyle
        '
        Me.lblLineLineStyle.AutoSize = True
        Me.lblLineLineStyle.Location = New System.Drawing.Point(8, 63)
        Me.lblLineLineStyle.Name = "lblLineLineStyle"
        Me.lblLineLineStyle.Size = New System.Drawing.Size(46, 12)
        Me.lblLineLineStyle.TabIndex = 7
        Me.lblLineLineStyle.Text = "線種(&S):"
        '
        'cboLineLineStyle
        '
        Me.cboLineLineStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineLineStyle.FormattingEnabled = True
        Me.cboLineLineStyle.ItemHeight = 12
        Me.cboLineLineStyle.Location = New System.Drawing.Point(56, 59)
        Me.cboLineLineStyle.MaxDropDownItems = 20
        Me.cboLineLineStyle.Name = "cboLineLineStyle"
        Me.cboLineLineStyle.Size = New System.Drawing.Size(166, 20)
        Me.cboLineLineStyle.TabIndex = 6
        '
        'cboLineColor
        '
        Me.cboLineColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineColor.FormattingEnabled = True
        Me.cboLineColor.Location = New System.Drawing.Point(56, 33)
        Me.cboLineColor.MaxDropDownItems = 20
        Me.cboLineColor.Name = "cboLineColor"
        Me.cboLineColor.Size = New System.Drawing.Size(87, 20)
        Me.cboLineColor.TabIndex = 4
        '
        'lblLineColor
        '
        Me.lblLineColor.AutoSize = True
        Me.lblLineColor.Location = New System.Drawing.Point(19, 37)
        Me.lblLineColor.Name = "lblLineColor"
        Me.lblLineColor.Size = New System.Drawing.Size(35, 12)
        Me.lblLineColor.TabIndex = 3
        Me.lblLineColor.Text = "色(&C):"
        '
        'lblLineLevel
        '
        Me.lblLineLevel.AutoSize = True
        Me.lblLineLevel.Location = New System.Drawing.Point(9, 11)
        Me.lblLineLevel.Name = "lblLineLevel"
        Me.lblLineLevel.Size = New System.Drawing.Size(45, 12)
        Me.lblLineLevel.TabIndex = 2
        Me.lblLineLevel.Text = "画層(&L):"
        '
        'cboLineLevel
        '
        Me.cboLineLevel.FormattingEnabled = True
        Me.cboLineLevel.ItemHeight = 12
        Me.cboLineLevel.Location = New System.Drawing.Point(56, 7)
        Me.cboLineLevel.MaxDropDownItems = 20
        Me.cboLineLevel.Name = "cboLineLevel"
        Me.cboLineLevel.Size = New System.Drawing.Size(166, 20)
        Me.cboLineLevel.TabIndex = 0
        '
        'chkLineActive
        '
        Me.chkLineActive.AutoSize = True
        Me.chkLineActive.Location = New System.Drawing.Point(16, 12)
        Me.chkLineActive.Name = "chkLineActive"
        Me.chkLineActive.Size = New System.Drawing.Size(133, 16)
        Me.chkLineActive.TabIndex = 1
        Me.chkLineActive.Text = "アクティブな属性を使用"
        Me.chkLineActive.UseVisualStyleBackColor = True
        '
        'tpText1
        '
        Me.tpText1.Controls.Add(Me.panelText)
        Me.tpText1.Controls.Add(Me.chkTextActive)
        Me.tpText1.Location = New System.Drawing.Point(4, 21)
        Me.tpText1.Name = "tpText1"
        Me.tpText1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpText1.Size = New System.Drawing.Size(251, 222)
        Me.tpText1.TabIndex = 1
        Me.tpText1.Text = "文字属性1"
        Me.tpText1.UseVisualStyleBackColor = True
        '
        'panelText
        '
        Me.panelText.Controls.Add(Me.Label1)
        Me.panelText.Controls.Add(Me.cboTextWeight)
        Me.panelText.Controls.Add(Me.Label2)
        Me.panelText.Controls.Add(Me.cboTextLineStyle)
        Me.panelText.Controls.Add(Me.cboTextColor)
        Me.panelText.Controls.Add(Me.Label3)
        Me.panelText.Controls.Add(Me.Label4)
        Me.panelText.Controls.Add(Me.cboTextLevel)
        Me.panelText.Location = New System.Drawing.Point(6, 31)
        Me.panelText.Name = "panelText"
        Me.panelText.Size = New System.Drawing.Size(238, 117)
        Me.panelText.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "線幅(&W):"
        '
        'cboTextWeight
        '
        Me.cboTextWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextWeight.FormattingEnabled = True
        Me.cboTextWeight.ItemHeight = 12
        Me.cboTextWeight.Location = New System.Drawing.Point(56, 85)
        Me.cboTextWeight.MaxDropDownItems = 20
        Me.cboTextWeight.Name = "cboTextWeight"
        Me.cboTextWeight.Size = New System.Drawing.Size(166, 20)
        Me.cboTextWeight.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 12)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "線種(&S):"
        '
        'cboTextLineStyle
        '
        Me.cboTextLineStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextLineStyle.FormattingEnabled = True
        Me.cboTextLineStyle.ItemHeight = 12
        Me.cboTextLineStyle.Location = New System.Drawing.Point(56, 59)
        Me.cboTextLineStyle.MaxDropDownItems = 20
        Me.cboTextLineStyle.Name = "cboTextLineStyle"
        Me.cboTextLineStyle.Size = New System.Drawing.Size(166, 20)
        Me.cboTextLineStyle.TabIndex = 16
        '
        'cboTextColor
        '
        Me.cboTextColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextColor.FormattingEnabled = True
        Me.cboTextColor.Location = New System.Drawing.Point(79, 33)
        Me.cboTextColor.MaxDropDownItems = 20
        Me.cboTextColor.Name = "cboTextColor"
        Me.cboTextColor.Size = New System.Drawing.Size(143, 20)
        Me.cboTextColor.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "色(&C):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "画層(&L):"
        '
        'cboTextLevel
        '
        Me.cboTextLevel.FormattingEnabled = True
        Me.cboTextLevel.ItemHeight = 12
        Me.cboTextLevel.Location = New System.Drawing.Point(56, 7)
        Me.cboTextLevel.MaxDropDownItems = 20
        Me.cboTextLevel.Name = "cboTextLevel"
        Me.cboTextLevel.Size = New System.Drawing.Size(166, 20)
        Me.cboTextLevel.TabIndex = 10
        '
        'chkTextActive
        '
        Me.chkTextActive.AutoSize = True
        Me.chkTextActive.Location = New System.Drawing.Point(16, 12)
        Me.chkTextActive.Name = "chkTextActive"
        Me.chkTextActive.Size = New System.Drawing.Size(133, 16)
        Me.chkTextActive.TabIndex = 11
        Me.chkTextActive.Text = "アクティブな属性を使用"
        Me.chkTextActive.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.panelTextText)
        Me.TabPage1.Controls.Add(Me.chkTextTextActive)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(251, 222)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "文字属性2"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'panelTextText
        '
        Me.panelTextText.Controls.Add(Me.lblTextFont)
        Me.panelTextText.Controls.Add(Me.cboTextFont)
        Me.panelTextText.Controls.Add(Me.lblTextHeight)
        Me.panelTextText.Controls.Add(Me.lblTextTextStyle)
        Me.panelTextText.Controls.Add(Me.lblTextWidth)
        Me.panelTextText.Controls.Add(Me.cboTextTextStyle)
        Me.panelTextText.Controls.Add(Me.txtTextWidth)
        Me.panelTextText.Controls.Add(Me.txtTextSpacing)
        Me.panelTextText.Controls.Add(Me.lblTextInterval)
        Me.panelTextText.Controls.Add(Me.txtTextHeight)
        Me.panelTextText.Location = New System.Drawing.Point(6, 31)
        Me.panelTextText.Name = "panelTextText"
        Me.panelTextText.Size = New System.Drawing.Size(238, 139)
        Me.panelTextText.TabIndex = 40
        '
        'lblTextFont
        '
        Me.lblTextFont.AutoSize = True
        Me.lblTextFont.Location = New System.Drawing.Point(18, 37)
        Me.lblTextFont.Name = "lblTextFont"
        Me.lblTextFont.Size = New System.Drawing.Size(55, 12)
        Me.lblTextFont.TabIndex = 21
        Me.lblTextFont.Text = "フォント(&F):"
        '
        'cboTextFont
        '
        Me.cboTextFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextFont.FormattingEnabled = True
        Me.cboTextFont.ItemHeight = 12
        Me.cboTextFont.Location = New System.Drawing.Point(76, 33)
        Me.cboTextFont.MaxDropDownItems = 20
        Me.cboTextFont.Name = "cboTextFont"
        Me.cboTextFont.Size = New System.Drawing.Size(141, 20)
        Me.cboTextFont.TabIndex = 20
        '
        'lblTextHeight
        '
        Me.lblTextHeight.AutoSize = True
        Me.lblTextHeight.Location = New System.Drawing.Point(30, 62)
        Me.lblTextHeight.Name = "lblTextHeight"
        Me.lblTextHeight.Size = New System.Drawing.Size(43, 12)
        Me.lblTextHeight.TabIndex = 22
        Me.lblTextHeight.Text = "高さ(&H):"
        '
        'lblTextTextStyle
        '
        Me.lblTextTextStyle.AutoSize = True
        Me.lblTextTextStyle.Location = New System.Drawing.Point(15, 11)
        Me.lblTextTextStyle.Name = "lblTextTextStyle"
        Me.lblTextTextStyle.Size = New System.Drawing.Size(58, 12)
        Me.lblTextTextStyle.TabIndex = 34
        Me.lblTextTextStyle.Text = "スタイル(&T):"
        '
        'lblTextWidth
        '
        Me.lblTextWidth.AutoSize = True
        Me.lblTextWidth.Location = New System.Drawing.Point(39, 87)
        Me.lblTextWidth.Name = "lblTextWidth"
        Me.lblTextWidth.Size = New System.Drawing.Size(34, 12)
        Me.lblTextWidth.TabIndex = 26
        Me.lblTextWidth.Text = "幅(&E):"
        '
        'cboTextTextStyle
        '
        Me.cboTextTextStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextTextStyle.FormattingEnabled = True
        Me.cboTextTextStyle.ItemHeight = 12
        Me.cboTextTextStyle.Location = New System.Drawing.Point(76, 7)
        Me.cboTextTextStyle.MaxDropDownItems = 20
        Me.cboTextTextStyle.Name = "cboTextTextStyle"
        Me.cboTextTextStyle.Size = New System.Drawing.Size(141, 20)
        Me.cboTextTextStyle.TabIndex = 33
        '
        'txtTextWidth
        '
        Me.txtTextWidth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTextWidth.Location = New System.Drawing.Point(76, 84)
        Me.txtTextWidth.Name = "txtTextWidth"
        Me.txtTextWidth.Size = New System.Drawing.Size(95, 19)
        Me.txtTextWidth.TabIndex = 31
        '
        'txtTextSpacing
        '
        Me.txtTextSpacing.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTextSpacing.Location = New System.Drawing.Point(76, 109)
        Me.txtTextSpacing.Name = "txtTextSpacing"
        Me.txtTextSpacing.Size = New System.Drawing.Size(95, 19)
        Me.txtTextSpacing.TabIndex = 29
        '
        'lblTextInterval
        '
        Me.lblTextInterval.AutoSize = True
        Me.lblTextInterval.Location = New System.Drawing.Point(7, 112)
        Me.lblTextInterval.Name = "lblTextInterval"
        Me.lblTextInterval.Size = New System.Drawing.Size(66, 12)
        Me.lblTextInterval.TabIndex = 28
        Me.lblTextInterval.Text = "文字間隔(&I):"
        '
        'txtTextHeight
        '
        Me.txtTextHeight.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTextHeight.Location = New System.Drawing.Point(76, 59)
        Me.txtTextHeight.Name = "txtTextHeight"
        Me.txtTextHeight.Size = New System.Drawing.Size(95, 19)
        Me.txtTextHeight.TabIndex = 30
        '
        'chkTextTextActive
        '
        Me.chkTextTextActive.AutoSize = True
        Me.chkTextTextActive.Location = New System.Drawing.Point(16, 12)
        Me.chkTextTextActive.Name = "chkTextTextActive"
        Me.chkTextTextActive.Size = New System.Drawing.Size(157, 16)
        Me.chkTextTextActive.TabIndex = 39
        Me.chkTextTextActive.Text = "アクティブな文字属性を使用"
        Me.chkTextTextActive.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 259)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(201, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "※レイヤがない場合は新たに作成されます"
        '
        'Attr
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(265, 312)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Attr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "属性の設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpLine.ResumeLayout(False)
        Me.tpLine.PerformLayout()
        Me.panelLine.ResumeLayout(False)
        Me.panelLine.PerformLayout()
        Me.tpText1.ResumeLayout(False)
        Me.tpText1.PerformLayout()
        Me.panelText.ResumeLayout(False)
        Me.panelText.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.panelTextText.ResumeLayout(False)
        Me.panelTextText.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpLine As System.Windows.Forms.TabPage
    Friend WithEvents tpText1 As System.Windows.Forms.TabPage
    Friend WithEvents cboLineColor As System.Windows.Forms.ComboBox
    Friend WithEvents lblLineColor As System.Windows.Forms.Label
    Friend WithEvents lblLineLevel As System.Windows.Forms.Label
    Friend WithEvents chkLineActive As System.Windows.Forms.CheckBox
    Friend WithEvents cboLineLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblLineWeight As System.Windows.Forms.Label
    Friend WithEvents cboLineWeight As System.Windows.Forms.ComboBox
    Friend WithEvents lblLineLineStyle As System.Windows.Forms.Label
    Friend WithEvents cboLineLineStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTextWeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTextLineStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboTextColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkTextActive As System.Windows.Forms.CheckBox
    Friend WithEvents cboTextLevel As System.Windows.Forms.ComboBox
    Friend WithEvents panelLine As System.Windows.Forms.Panel
    Friend WithEvents panelText As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents panelTextText As System.Windows.Forms.Panel
    Friend WithEvents lblTextTextStyle As System.Windows.Forms.Label
    Friend WithEvents cboTextTextStyle As System.Windows.Forms.ComboBox
    Friend WithEvents txtTextWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtTextHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtTextSpacing As System.Windows.Forms.TextBox
    Friend WithEvents lblTextInterval As System.Windows.Forms.Label
    Friend WithEvents lblTextWidth As System.Windows.Forms.Label
    Friend WithEvents lblTextHeight As System.Windows.Forms.Label
    Friend WithEvents lblTextFont As System.Windows.Forms.Label
    Friend WithEvents cboTextFont As System.Windows.Forms.ComboBox
    Friend WithEvents chkTextTextActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLineSpace As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
