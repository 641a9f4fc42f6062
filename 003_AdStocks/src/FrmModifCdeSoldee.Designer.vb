<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmModifCdeSoldee
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Static fTerminateCalled As Boolean
            If Not fTerminateCalled Then
                fTerminateCalled = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModifCdeSoldee))
        Me.TxtCde5 = New System.Windows.Forms.TextBox()
        Me.TxtCde18 = New System.Windows.Forms.TextBox()
        Me.TxtCde17 = New System.Windows.Forms.TextBox()
        Me.TxtCde16 = New System.Windows.Forms.TextBox()
        Me.TxtCde8 = New System.Windows.Forms.TextBox()
        Me.TxtCde7 = New System.Windows.Forms.TextBox()
        Me.TxtCde6 = New System.Windows.Forms.TextBox()
        Me.TxtCde3 = New System.Windows.Forms.TextBox()
        Me.TxtCde0 = New System.Windows.Forms.TextBox()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.LblCde23 = New System.Windows.Forms.Label()
        Me.LblCde22 = New System.Windows.Forms.Label()
        Me.LblCde21 = New System.Windows.Forms.Label()
        Me.LblCde20 = New System.Windows.Forms.Label()
        Me.LblCde12 = New System.Windows.Forms.Label()
        Me.LblCde11 = New System.Windows.Forms.Label()
        Me.LblCde8 = New System.Windows.Forms.Label()
        Me.LblCde3 = New System.Windows.Forms.Label()
        Me.LblCde0 = New System.Windows.Forms.Label()
        Me.C1Cbo_CC = New C1.Win.C1List.C1Combo()
        Me.LblCde7 = New System.Windows.Forms.Label()
        CType(Me.C1Cbo_CC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtCde5
        '
        Me.TxtCde5.AcceptsReturn = True
        Me.TxtCde5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde5.Location = New System.Drawing.Point(360, 207)
        Me.TxtCde5.MaxLength = 50
        Me.TxtCde5.Name = "TxtCde5"
        Me.TxtCde5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde5.Size = New System.Drawing.Size(105, 20)
        Me.TxtCde5.TabIndex = 27
        '
        'TxtCde18
        '
        Me.TxtCde18.AcceptsReturn = True
        Me.TxtCde18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde18.Location = New System.Drawing.Point(360, 183)
        Me.TxtCde18.MaxLength = 50
        Me.TxtCde18.Name = "TxtCde18"
        Me.TxtCde18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde18.Size = New System.Drawing.Size(105, 20)
        Me.TxtCde18.TabIndex = 26
        '
        'TxtCde17
        '
        Me.TxtCde17.AcceptsReturn = True
        Me.TxtCde17.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde17.Location = New System.Drawing.Point(120, 207)
        Me.TxtCde17.MaxLength = 50
        Me.TxtCde17.Name = "TxtCde17"
        Me.TxtCde17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde17.Size = New System.Drawing.Size(81, 20)
        Me.TxtCde17.TabIndex = 25
        '
        'TxtCde16
        '
        Me.TxtCde16.AcceptsReturn = True
        Me.TxtCde16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde16.Location = New System.Drawing.Point(120, 183)
        Me.TxtCde16.MaxLength = 20
        Me.TxtCde16.Name = "TxtCde16"
        Me.TxtCde16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde16.Size = New System.Drawing.Size(129, 20)
        Me.TxtCde16.TabIndex = 24
        '
        'TxtCde8
        '
        Me.TxtCde8.AcceptsReturn = True
        Me.TxtCde8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde8.Location = New System.Drawing.Point(112, 119)
        Me.TxtCde8.MaxLength = 0
        Me.TxtCde8.Multiline = True
        Me.TxtCde8.Name = "TxtCde8"
        Me.TxtCde8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde8.Size = New System.Drawing.Size(593, 51)
        Me.TxtCde8.TabIndex = 18
        '
        'TxtCde7
        '
        Me.TxtCde7.AcceptsReturn = True
        Me.TxtCde7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde7.Location = New System.Drawing.Point(112, 95)
        Me.TxtCde7.MaxLength = 120
        Me.TxtCde7.Name = "TxtCde7"
        Me.TxtCde7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde7.Size = New System.Drawing.Size(593, 20)
        Me.TxtCde7.TabIndex = 17
        '
        'TxtCde6
        '
        Me.TxtCde6.AcceptsReturn = True
        Me.TxtCde6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde6.Location = New System.Drawing.Point(544, 69)
        Me.TxtCde6.MaxLength = 20
        Me.TxtCde6.Name = "TxtCde6"
        Me.TxtCde6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde6.Size = New System.Drawing.Size(161, 20)
        Me.TxtCde6.TabIndex = 11
        '
        'TxtCde3
        '
        Me.TxtCde3.AcceptsReturn = True
        Me.TxtCde3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde3.Location = New System.Drawing.Point(112, 37)
        Me.TxtCde3.MaxLength = 50
        Me.TxtCde3.Name = "TxtCde3"
        Me.TxtCde3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde3.Size = New System.Drawing.Size(41, 20)
        Me.TxtCde3.TabIndex = 6
        '
        'TxtCde0
        '
        Me.TxtCde0.AcceptsReturn = True
        Me.TxtCde0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde0.Enabled = False
        Me.TxtCde0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde0.Location = New System.Drawing.Point(112, 8)
        Me.TxtCde0.MaxLength = 20
        Me.TxtCde0.Name = "TxtCde0"
        Me.TxtCde0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde0.Size = New System.Drawing.Size(201, 20)
        Me.TxtCde0.TabIndex = 0
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(392, 238)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 29
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(272, 238)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 28
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'LblCde23
        '
        Me.LblCde23.BackColor = System.Drawing.Color.Transparent
        Me.LblCde23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde23.Location = New System.Drawing.Point(256, 207)
        Me.LblCde23.Name = "LblCde23"
        Me.LblCde23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde23.Size = New System.Drawing.Size(97, 17)
        Me.LblCde23.TabIndex = 53
        Me.LblCde23.Text = "Label1"
        Me.LblCde23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde22
        '
        Me.LblCde22.BackColor = System.Drawing.Color.Transparent
        Me.LblCde22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde22.Location = New System.Drawing.Point(256, 183)
        Me.LblCde22.Name = "LblCde22"
        Me.LblCde22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde22.Size = New System.Drawing.Size(97, 17)
        Me.LblCde22.TabIndex = 52
        Me.LblCde22.Text = "Label1"
        Me.LblCde22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde21
        '
        Me.LblCde21.BackColor = System.Drawing.Color.Transparent
        Me.LblCde21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde21.Location = New System.Drawing.Point(8, 207)
        Me.LblCde21.Name = "LblCde21"
        Me.LblCde21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde21.Size = New System.Drawing.Size(97, 17)
        Me.LblCde21.TabIndex = 51
        Me.LblCde21.Text = "Label1"
        Me.LblCde21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde20
        '
        Me.LblCde20.BackColor = System.Drawing.Color.Transparent
        Me.LblCde20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde20.Location = New System.Drawing.Point(8, 183)
        Me.LblCde20.Name = "LblCde20"
        Me.LblCde20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde20.Size = New System.Drawing.Size(97, 17)
        Me.LblCde20.TabIndex = 50
        Me.LblCde20.Text = "Label1"
        Me.LblCde20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde12
        '
        Me.LblCde12.BackColor = System.Drawing.Color.Transparent
        Me.LblCde12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde12.Location = New System.Drawing.Point(8, 119)
        Me.LblCde12.Name = "LblCde12"
        Me.LblCde12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde12.Size = New System.Drawing.Size(97, 17)
        Me.LblCde12.TabIndex = 42
        Me.LblCde12.Text = "Label1"
        Me.LblCde12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde11
        '
        Me.LblCde11.BackColor = System.Drawing.Color.Transparent
        Me.LblCde11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde11.Location = New System.Drawing.Point(8, 95)
        Me.LblCde11.Name = "LblCde11"
        Me.LblCde11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde11.Size = New System.Drawing.Size(97, 17)
        Me.LblCde11.TabIndex = 41
        Me.LblCde11.Text = "Label1"
        Me.LblCde11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde8
        '
        Me.LblCde8.BackColor = System.Drawing.Color.Transparent
        Me.LblCde8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde8.Location = New System.Drawing.Point(400, 69)
        Me.LblCde8.Name = "LblCde8"
        Me.LblCde8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde8.Size = New System.Drawing.Size(137, 17)
        Me.LblCde8.TabIndex = 38
        Me.LblCde8.Text = "Label1"
        Me.LblCde8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde3
        '
        Me.LblCde3.BackColor = System.Drawing.Color.Transparent
        Me.LblCde3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde3.Location = New System.Drawing.Point(8, 37)
        Me.LblCde3.Name = "LblCde3"
        Me.LblCde3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde3.Size = New System.Drawing.Size(97, 17)
        Me.LblCde3.TabIndex = 33
        Me.LblCde3.Text = "Label1"
        Me.LblCde3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde0
        '
        Me.LblCde0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCde0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde0.ForeColor = System.Drawing.Color.Blue
        Me.LblCde0.Location = New System.Drawing.Point(8, 8)
        Me.LblCde0.Name = "LblCde0"
        Me.LblCde0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde0.Size = New System.Drawing.Size(97, 17)
        Me.LblCde0.TabIndex = 30
        Me.LblCde0.Text = "Label1"
        Me.LblCde0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_CC
        '
        Me.C1Cbo_CC.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_CC.Caption = ""
        Me.C1Cbo_CC.CaptionHeight = 17
        Me.C1Cbo_CC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_CC.ColumnCaptionHeight = 17
        Me.C1Cbo_CC.ColumnFooterHeight = 17
        Me.C1Cbo_CC.ContentHeight = 15
        Me.C1Cbo_CC.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_CC.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_CC.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_CC.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_CC.EditorHeight = 15
        Me.C1Cbo_CC.Images.Add(CType(resources.GetObject("C1Cbo_CC.Images"), System.Drawing.Image))
        Me.C1Cbo_CC.ItemHeight = 15
        Me.C1Cbo_CC.Location = New System.Drawing.Point(152, 69)
        Me.C1Cbo_CC.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_CC.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_CC.MaxLength = 32767
        Me.C1Cbo_CC.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_CC.Name = "C1Cbo_CC"
        Me.C1Cbo_CC.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_CC.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_CC.Size = New System.Drawing.Size(240, 21)
        Me.C1Cbo_CC.TabIndex = 10
        Me.C1Cbo_CC.Text = "C1Combo1"
        Me.C1Cbo_CC.PropBag = resources.GetString("C1Cbo_CC.PropBag")
        '
        'LblCde7
        '
        Me.LblCde7.BackColor = System.Drawing.Color.Transparent
        Me.LblCde7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde7.Location = New System.Drawing.Point(8, 69)
        Me.LblCde7.Name = "LblCde7"
        Me.LblCde7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde7.Size = New System.Drawing.Size(137, 17)
        Me.LblCde7.TabIndex = 37
        Me.LblCde7.Text = "Label1"
        Me.LblCde7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmModifCdeSoldee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(711, 287)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1Cbo_CC)
        Me.Controls.Add(Me.TxtCde5)
        Me.Controls.Add(Me.TxtCde18)
        Me.Controls.Add(Me.TxtCde17)
        Me.Controls.Add(Me.TxtCde16)
        Me.Controls.Add(Me.TxtCde8)
        Me.Controls.Add(Me.TxtCde7)
        Me.Controls.Add(Me.TxtCde6)
        Me.Controls.Add(Me.TxtCde3)
        Me.Controls.Add(Me.TxtCde0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.LblCde23)
        Me.Controls.Add(Me.LblCde22)
        Me.Controls.Add(Me.LblCde21)
        Me.Controls.Add(Me.LblCde20)
        Me.Controls.Add(Me.LblCde12)
        Me.Controls.Add(Me.LblCde11)
        Me.Controls.Add(Me.LblCde8)
        Me.Controls.Add(Me.LblCde7)
        Me.Controls.Add(Me.LblCde3)
        Me.Controls.Add(Me.LblCde0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmModifCdeSoldee"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1Cbo_CC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TxtCde5 As Windows.Forms.TextBox
    Public WithEvents TxtCde18 As Windows.Forms.TextBox
    Public WithEvents TxtCde17 As Windows.Forms.TextBox
    Public WithEvents TxtCde16 As Windows.Forms.TextBox
    Public WithEvents TxtCde8 As Windows.Forms.TextBox
    Public WithEvents TxtCde7 As Windows.Forms.TextBox
    Public WithEvents TxtCde6 As Windows.Forms.TextBox
    Public WithEvents TxtCde3 As Windows.Forms.TextBox
    Public WithEvents TxtCde0 As Windows.Forms.TextBox
    Public WithEvents CmdVA1 As Windows.Forms.Button
    Public WithEvents CmdVA0 As Windows.Forms.Button
    Public WithEvents LblCde23 As Windows.Forms.Label
    Public WithEvents LblCde22 As Windows.Forms.Label
    Public WithEvents LblCde21 As Windows.Forms.Label
    Public WithEvents LblCde20 As Windows.Forms.Label
    Public WithEvents LblCde12 As Windows.Forms.Label
    Public WithEvents LblCde11 As Windows.Forms.Label
    Public WithEvents LblCde8 As Windows.Forms.Label
    Public WithEvents LblCde3 As Windows.Forms.Label
    Public WithEvents LblCde0 As Windows.Forms.Label
    Friend WithEvents C1Cbo_CC As C1.Win.C1List.C1Combo
    Public WithEvents LblCde7 As Windows.Forms.Label
End Class
