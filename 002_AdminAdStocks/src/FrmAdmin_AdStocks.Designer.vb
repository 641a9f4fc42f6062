Partial Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private b As Boolean

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not b Then b = True
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TlbPrincipale = New System.Windows.Forms.ToolStrip()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.FraMenu0 = New System.Windows.Forms.GroupBox()
        Me.lblbdd0 = New System.Windows.Forms.Label()
        Me.CmdBdd = New System.Windows.Forms.Button()
        Me.TxtBdd0 = New System.Windows.Forms.TextBox()
        Me.lblbdd1 = New System.Windows.Forms.Label()
        Me.TxtBdd1 = New System.Windows.Forms.TextBox()
        Me.lblbdd2 = New System.Windows.Forms.Label()
        Me.TxtBdd2 = New System.Windows.Forms.TextBox()
        Me.lblbdd3 = New System.Windows.Forms.Label()
        Me.TxtBdd3 = New System.Windows.Forms.TextBox()
        Me.FraMenu2 = New System.Windows.Forms.GroupBox()
        Me.LblPurge0 = New System.Windows.Forms.Label()
        Me.TxtPurge0 = New System.Windows.Forms.TextBox()
        Me.ChkPurge0 = New System.Windows.Forms.CheckBox()
        Me.TxtPurge2 = New System.Windows.Forms.TextBox()
        Me.LblPurge1 = New System.Windows.Forms.Label()
        Me.TxtPurge1 = New System.Windows.Forms.TextBox()
        Me.ChkPurge1 = New System.Windows.Forms.CheckBox()
        Me.TxtPurge3 = New System.Windows.Forms.TextBox()
        Me.FraMenu3 = New System.Windows.Forms.GroupBox()
        Me.RdbMethMess0 = New System.Windows.Forms.RadioButton()
        Me.RdbMethMess1 = New System.Windows.Forms.RadioButton()
        Me.RdbMethMess2 = New System.Windows.Forms.RadioButton()
        Me.RdbMethMess3 = New System.Windows.Forms.RadioButton()
        Me.FraMethMess0 = New System.Windows.Forms.GroupBox()
        Me.LblEmail0 = New System.Windows.Forms.Label()
        Me.TxtEmail0 = New System.Windows.Forms.TextBox()
        Me.ChkAuth = New System.Windows.Forms.CheckBox()
        Me.LblEmail1 = New System.Windows.Forms.Label()
        Me.TxtEmail1 = New System.Windows.Forms.TextBox()
        Me.LblEmail2 = New System.Windows.Forms.Label()
        Me.TxtEmail2 = New System.Windows.Forms.TextBox()
        Me.LblEmail3 = New System.Windows.Forms.Label()
        Me.TxtEmail3 = New System.Windows.Forms.TextBox()
        Me.FraMethMess1 = New System.Windows.Forms.GroupBox()
        Me.LblEmail4 = New System.Windows.Forms.Label()
        Me.TxtEmail4 = New System.Windows.Forms.TextBox()
        Me.LblEmail5 = New System.Windows.Forms.Label()
        Me.TxtEmail5 = New System.Windows.Forms.TextBox()
        Me.LblEmail6 = New System.Windows.Forms.Label()
        Me.TxtEmail6 = New System.Windows.Forms.TextBox()
        Me.LblEmail7 = New System.Windows.Forms.Label()
        Me.TxtEmail7 = New System.Windows.Forms.TextBox()
        Me.LblEmail8 = New System.Windows.Forms.Label()
        Me.TxtEmail8 = New System.Windows.Forms.TextBox()
        Me.LblEmail9 = New System.Windows.Forms.Label()
        Me.TxtEmail9 = New System.Windows.Forms.TextBox()
        Me.LblEmail10 = New System.Windows.Forms.Label()
        Me.TxtEmail10 = New System.Windows.Forms.TextBox()
        Me.LblEmail11 = New System.Windows.Forms.Label()
        Me.TxtEmail11 = New System.Windows.Forms.TextBox()
        Me.FraMenu4 = New System.Windows.Forms.GroupBox()
        Me.TlbUtil = New System.Windows.Forms.ToolStrip()
        Me.LstvUtil = New System.Windows.Forms.ListView()
        Me.TbsUtil = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.FraUtil = New System.Windows.Forms.GroupBox()
        Me.LblUtil0 = New System.Windows.Forms.Label()
        Me.TxtUtil0 = New System.Windows.Forms.TextBox()
        Me.LblUtil1 = New System.Windows.Forms.Label()
        Me.TxtUtil1 = New System.Windows.Forms.TextBox()
        Me.LblUtil2 = New System.Windows.Forms.Label()
        Me.TxtUtil2 = New System.Windows.Forms.TextBox()
        Me.LblUtil3 = New System.Windows.Forms.Label()
        Me.TxtUtil3 = New System.Windows.Forms.TextBox()
        Me.LblUtil4 = New System.Windows.Forms.Label()
        Me.TxtUtil4 = New System.Windows.Forms.TextBox()
        Me.LblUtil5 = New System.Windows.Forms.Label()
        Me.TxtUtil5 = New System.Windows.Forms.TextBox()
        Me.OptBLangue0 = New System.Windows.Forms.RadioButton()
        Me.OptBLangue1 = New System.Windows.Forms.RadioButton()
        Me.ChkIdUtil0 = New System.Windows.Forms.CheckBox()
        Me.ChkIdUtil1 = New System.Windows.Forms.CheckBox()
        Me.ChkIdUtil3 = New System.Windows.Forms.CheckBox()
        Me.ChkIdUtil2 = New System.Windows.Forms.CheckBox()
        Me.LblUtil6 = New System.Windows.Forms.Label()
        Me.TxtUtil6 = New System.Windows.Forms.TextBox()
        Me.FraDroitsUtil = New System.Windows.Forms.GroupBox()
        Me.LblTitreDroit0 = New System.Windows.Forms.Label()
        Me.LblDroitsM1_0 = New System.Windows.Forms.Label()
        Me.LblDroitsM1_1 = New System.Windows.Forms.Label()
        Me.LblDroitsM1_2 = New System.Windows.Forms.Label()
        Me.LblDroitsM1_3 = New System.Windows.Forms.Label()
        Me.LblTitreDroit1 = New System.Windows.Forms.Label()
        Me.LblDroitsM2_0 = New System.Windows.Forms.Label()
        Me.LblDroitsM2_1 = New System.Windows.Forms.Label()
        Me.LblDroitsM2_2 = New System.Windows.Forms.Label()
        Me.LblDroitsM2_3 = New System.Windows.Forms.Label()
        Me.LblDroitsM2_4 = New System.Windows.Forms.Label()
        Me.LblTitreDroit2 = New System.Windows.Forms.Label()
        Me.LblDroitsM3_0 = New System.Windows.Forms.Label()
        Me.LblDroitsM3_1 = New System.Windows.Forms.Label()
        Me.LblDroitsM3_2 = New System.Windows.Forms.Label()
        Me.LblTitreDroit3 = New System.Windows.Forms.Label()
        Me.LblDroitsM4_0 = New System.Windows.Forms.Label()
        Me.LblDroitsM4_1 = New System.Windows.Forms.Label()
        Me.LblTitreDroit4 = New System.Windows.Forms.Label()
        Me.LblDroitsM5_0 = New System.Windows.Forms.Label()
        Me.LblDroitsM5_1 = New System.Windows.Forms.Label()
        Me.LblDroitsM5_2 = New System.Windows.Forms.Label()
        Me.LblExpliq = New System.Windows.Forms.Label()
        Me.FraMenu5 = New System.Windows.Forms.GroupBox()
        Me.TbsParam = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.FraParam0 = New System.Windows.Forms.GroupBox()
        Me.LblVocab0 = New System.Windows.Forms.Label()
        Me.TxtVocab0 = New System.Windows.Forms.TextBox()
        Me.LblVocab1 = New System.Windows.Forms.Label()
        Me.TxtVocab1 = New System.Windows.Forms.TextBox()
        Me.LblVocab2 = New System.Windows.Forms.Label()
        Me.TxtVocab2 = New System.Windows.Forms.TextBox()
        Me.LblVocab3 = New System.Windows.Forms.Label()
        Me.TxtVocab3 = New System.Windows.Forms.TextBox()
        Me.LblVocab4 = New System.Windows.Forms.Label()
        Me.TxtVocab4 = New System.Windows.Forms.TextBox()
        Me.LblVocab5 = New System.Windows.Forms.Label()
        Me.TxtVocab5 = New System.Windows.Forms.TextBox()
        Me.LblVocab6 = New System.Windows.Forms.Label()
        Me.TxtVocab6 = New System.Windows.Forms.TextBox()
        Me.LblVocab7 = New System.Windows.Forms.Label()
        Me.TxtVocab7 = New System.Windows.Forms.TextBox()
        Me.LblVocab8 = New System.Windows.Forms.Label()
        Me.TxtVocab8 = New System.Windows.Forms.TextBox()
        Me.LblVocab9 = New System.Windows.Forms.Label()
        Me.TxtVocab9 = New System.Windows.Forms.TextBox()
        Me.LblVocab10 = New System.Windows.Forms.Label()
        Me.TxtVocab10 = New System.Windows.Forms.TextBox()
        Me.LblVocab11 = New System.Windows.Forms.Label()
        Me.TxtVocab11 = New System.Windows.Forms.TextBox()
        Me.LblVocab12 = New System.Windows.Forms.Label()
        Me.TxtVocab12 = New System.Windows.Forms.TextBox()
        Me.LblVocab13 = New System.Windows.Forms.Label()
        Me.TxtVocab13 = New System.Windows.Forms.TextBox()
        Me.LblVocab14 = New System.Windows.Forms.Label()
        Me.TxtVocab14 = New System.Windows.Forms.TextBox()
        Me.LblVocab15 = New System.Windows.Forms.Label()
        Me.TxtVocab15 = New System.Windows.Forms.TextBox()
        Me.LblVocab16 = New System.Windows.Forms.Label()
        Me.TxtVocab16 = New System.Windows.Forms.TextBox()
        Me.LblVocab17 = New System.Windows.Forms.Label()
        Me.TxtVocab17 = New System.Windows.Forms.TextBox()
        Me.FraParam1 = New System.Windows.Forms.GroupBox()
        Me.LblParam12 = New System.Windows.Forms.Label()
        Me.TxtParam12 = New System.Windows.Forms.TextBox()
        Me.LblParam1 = New System.Windows.Forms.Label()
        Me.TxtParam1 = New System.Windows.Forms.TextBox()
        Me.ChkParam2 = New System.Windows.Forms.CheckBox()
        Me.LblParam13 = New System.Windows.Forms.Label()
        Me.TxtParam13 = New System.Windows.Forms.TextBox()
        Me.ChkParam0 = New System.Windows.Forms.CheckBox()
        Me.ChkParam1 = New System.Windows.Forms.CheckBox()
        Me.LblParam2 = New System.Windows.Forms.Label()
        Me.TxtParam2 = New System.Windows.Forms.TextBox()
        Me.LblParam8 = New System.Windows.Forms.Label()
        Me.TxtParam8 = New System.Windows.Forms.TextBox()
        Me.cmdDossier = New System.Windows.Forms.Button()
        Me.ChkParam4 = New System.Windows.Forms.CheckBox()
        Me.ChkParam5 = New System.Windows.Forms.CheckBox()
        Me.LblParam9 = New System.Windows.Forms.Label()
        Me.TxtParam9 = New System.Windows.Forms.TextBox()
        Me.FraParam2 = New System.Windows.Forms.GroupBox()
        Me.LblParam3 = New System.Windows.Forms.Label()
        Me.TxtParam3 = New System.Windows.Forms.TextBox()
        Me.LblParam14 = New System.Windows.Forms.Label()
        Me.CboParam0 = New System.Windows.Forms.ComboBox()
        Me.LblParam4 = New System.Windows.Forms.Label()
        Me.TxtParam4 = New System.Windows.Forms.TextBox()
        Me.LblParam15 = New System.Windows.Forms.Label()
        Me.CboParam1 = New System.Windows.Forms.ComboBox()
        Me.LblParam5 = New System.Windows.Forms.Label()
        Me.TxtParam5 = New System.Windows.Forms.TextBox()
        Me.LblParam6 = New System.Windows.Forms.Label()
        Me.TxtParam6 = New System.Windows.Forms.TextBox()
        Me.LblParam16 = New System.Windows.Forms.Label()
        Me.CboParam2 = New System.Windows.Forms.ComboBox()
        Me.LblParam7 = New System.Windows.Forms.Label()
        Me.TxtParam7 = New System.Windows.Forms.TextBox()
        Me.LblParam17 = New System.Windows.Forms.Label()
        Me.CboParam3 = New System.Windows.Forms.ComboBox()
        Me.FraMenu6 = New System.Windows.Forms.GroupBox()
        Me.TlbCB = New System.Windows.Forms.ToolStrip()
        Me.LstvCB = New System.Windows.Forms.ListView()
        Me.TbsCB = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.FraCB0 = New System.Windows.Forms.GroupBox()
        Me.LblCB0 = New System.Windows.Forms.Label()
        Me.TxtCB0 = New System.Windows.Forms.TextBox()
        Me.LblCB1 = New System.Windows.Forms.Label()
        Me.TxtCB1 = New System.Windows.Forms.TextBox()
        Me.LblCB2 = New System.Windows.Forms.Label()
        Me.TxtCB2 = New System.Windows.Forms.TextBox()
        Me.LblCB3 = New System.Windows.Forms.Label()
        Me.TxtCB3 = New System.Windows.Forms.TextBox()
        Me.LblCB4 = New System.Windows.Forms.Label()
        Me.TxtCB4 = New System.Windows.Forms.TextBox()
        Me.LblCB5 = New System.Windows.Forms.Label()
        Me.TxtCB5 = New System.Windows.Forms.TextBox()
        Me.LblCB6 = New System.Windows.Forms.Label()
        Me.TxtCB6 = New System.Windows.Forms.TextBox()
        Me.LblCB7 = New System.Windows.Forms.Label()
        Me.TxtCB7 = New System.Windows.Forms.TextBox()
        Me.LblCB8 = New System.Windows.Forms.Label()
        Me.TxtCB8 = New System.Windows.Forms.TextBox()
        Me.LblCB9 = New System.Windows.Forms.Label()
        Me.TxtCB9 = New System.Windows.Forms.TextBox()
        Me.LblCB10 = New System.Windows.Forms.Label()
        Me.CboPapier = New System.Windows.Forms.ComboBox()
        Me.ImgOrient0 = New System.Windows.Forms.PictureBox()
        Me.RdbOrient0 = New System.Windows.Forms.RadioButton()
        Me.ImgOrient1 = New System.Windows.Forms.PictureBox()
        Me.RdbOrient1 = New System.Windows.Forms.RadioButton()
        Me.FraCB1 = New System.Windows.Forms.GroupBox()
        Me.LblCB11 = New System.Windows.Forms.Label()
        Me.TxtCB10 = New System.Windows.Forms.TextBox()
        Me.RdbCodif0 = New System.Windows.Forms.RadioButton()
        Me.RdbCodif1 = New System.Windows.Forms.RadioButton()
        Me.ChkVoir0 = New System.Windows.Forms.CheckBox()
        Me.LblPosition0 = New System.Windows.Forms.Label()
        Me.TxtPosition0 = New System.Windows.Forms.TextBox()
        Me.ChkVoir1 = New System.Windows.Forms.CheckBox()
        Me.LblPosition1 = New System.Windows.Forms.Label()
        Me.TxtPosition1 = New System.Windows.Forms.TextBox()
        Me.ChkVoir2 = New System.Windows.Forms.CheckBox()
        Me.LblPosition2 = New System.Windows.Forms.Label()
        Me.TxtPosition2 = New System.Windows.Forms.TextBox()
        Me.ChkVoir3 = New System.Windows.Forms.CheckBox()
        Me.LblPosition3 = New System.Windows.Forms.Label()
        Me.TxtPosition3 = New System.Windows.Forms.TextBox()
        Me.ChkVoir4 = New System.Windows.Forms.CheckBox()
        Me.LblPosition4 = New System.Windows.Forms.Label()
        Me.TxtPosition4 = New System.Windows.Forms.TextBox()
        Me.ChkVoir5 = New System.Windows.Forms.CheckBox()
        Me.LblPosition5 = New System.Windows.Forms.Label()
        Me.TxtPosition5 = New System.Windows.Forms.TextBox()
        Me.ChkVoir6 = New System.Windows.Forms.CheckBox()
        Me.LblPosition6 = New System.Windows.Forms.Label()
        Me.TxtPosition6 = New System.Windows.Forms.TextBox()
        Me.FraMenu7 = New System.Windows.Forms.GroupBox()
        Me.TlbModeles = New System.Windows.Forms.ToolStrip()
        Me.TrvModImp = New System.Windows.Forms.TreeView()
        Me.FraModImp = New System.Windows.Forms.GroupBox()
        Me.LblModImp0 = New System.Windows.Forms.Label()
        Me.TxtModImp0 = New System.Windows.Forms.TextBox()
        Me.LblModImp1 = New System.Windows.Forms.Label()
        Me.TxtModImp1 = New System.Windows.Forms.TextBox()
        Me.CmdModImp = New System.Windows.Forms.Button()
        Me.RdbModImp0 = New System.Windows.Forms.RadioButton()
        Me.RdbModImp1 = New System.Windows.Forms.RadioButton()
        Me._TlbPrincipale_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPrincipale_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPrincipale_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPrincipale_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPrincipale_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPrincipale_Button8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPrincipale_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPrincipale_Button12 = New System.Windows.Forms.ToolStripButton()
        Me._TlbUtil_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbUtil_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbUtil_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbUtil_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbUtil_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCB_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCB_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCB_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCB_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCB_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCB_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCB_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbModeles_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbModeles_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbModeles_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbModeles_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbModeles_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._LstvUtil_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
        Me._LstvUtil_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
        Me._LstvCB_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
        Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.ImlModImp = New System.Windows.Forms.ImageList(Me.components)
        Me.TlbPrincipale.SuspendLayout()
        Me.FraMenu0.SuspendLayout()
        Me.FraMenu2.SuspendLayout()
        Me.FraMenu3.SuspendLayout()
        Me.FraMethMess0.SuspendLayout()
        Me.FraMethMess1.SuspendLayout()
        Me.FraMenu4.SuspendLayout()
        Me.TlbUtil.SuspendLayout()
        Me.TbsUtil.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.FraUtil.SuspendLayout()
        Me.FraDroitsUtil.SuspendLayout()
        Me.FraMenu5.SuspendLayout()
        Me.TbsParam.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.FraParam0.SuspendLayout()
        Me.FraParam1.SuspendLayout()
        Me.FraParam2.SuspendLayout()
        Me.FraMenu6.SuspendLayout()
        Me.TlbCB.SuspendLayout()
        Me.TbsCB.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.FraCB0.SuspendLayout()
        Me.FraCB1.SuspendLayout()
        Me.FraMenu7.SuspendLayout()
        Me.TlbModeles.SuspendLayout()
        Me.FraModImp.SuspendLayout()
        Me.SuspendLayout()
        Me.TlbPrincipale.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TlbPrincipale.Name = "TlbPrincipale"
        Me.TlbPrincipale.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPrincipale_Button1, Me._TlbPrincipale_Button4, Me._TlbPrincipale_Button5, Me._TlbPrincipale_Button6, Me._TlbPrincipale_Button7, Me._TlbPrincipale_Button8, Me.ToolStripButton7, Me._TlbPrincipale_Button10, Me.ToolStripButton3, Me.ToolStripButton2, Me.ToolStripSeparator1, Me._TlbPrincipale_Button12})
        Me.Controls.Add(Me.TlbPrincipale)
        Me.CmdVA0.Location = New System.Drawing.Point(696, 430)
        Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.TabIndex = 0
        Me.Controls.Add(Me.CmdVA0)
        Me.CmdVA1.Location = New System.Drawing.Point(696, 486)
        Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.TabIndex = 1
        Me.Controls.Add(Me.CmdVA1)
        Me.FraMenu0.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu0.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu0.Name = "FraMenu0"
        Me.FraMenu0.TabIndex = 2
        Me.Controls.Add(Me.FraMenu0)
        Me.lblbdd0.Location = New System.Drawing.Point(16, 33)
        Me.lblbdd0.Size = New System.Drawing.Size(170, 16)
        Me.lblbdd0.Name = "lblbdd0"
        Me.lblbdd0.TabIndex = 0
        Me.FraMenu0.Controls.Add(Me.lblbdd0)
        Me.CmdBdd.Location = New System.Drawing.Point(192, 30)
        Me.CmdBdd.Size = New System.Drawing.Size(26, 20)
        Me.CmdBdd.Text = "..."
        Me.CmdBdd.Name = "CmdBdd"
        Me.CmdBdd.TabIndex = 1
        Me.FraMenu0.Controls.Add(Me.CmdBdd)
        Me.TxtBdd0.Location = New System.Drawing.Point(222, 30)
        Me.TxtBdd0.Size = New System.Drawing.Size(270, 20)
        Me.TxtBdd0.Name = "TxtBdd0"
        Me.TxtBdd0.TabIndex = 2
        Me.FraMenu0.Controls.Add(Me.TxtBdd0)
        Me.lblbdd1.Location = New System.Drawing.Point(16, 63)
        Me.lblbdd1.Size = New System.Drawing.Size(170, 16)
        Me.lblbdd1.Name = "lblbdd1"
        Me.lblbdd1.TabIndex = 3
        Me.FraMenu0.Controls.Add(Me.lblbdd1)
        Me.TxtBdd1.Location = New System.Drawing.Point(192, 60)
        Me.TxtBdd1.Size = New System.Drawing.Size(300, 20)
        Me.TxtBdd1.Name = "TxtBdd1"
        Me.TxtBdd1.TabIndex = 4
        Me.FraMenu0.Controls.Add(Me.TxtBdd1)
        Me.lblbdd2.Location = New System.Drawing.Point(16, 93)
        Me.lblbdd2.Size = New System.Drawing.Size(170, 16)
        Me.lblbdd2.Name = "lblbdd2"
        Me.lblbdd2.TabIndex = 5
        Me.FraMenu0.Controls.Add(Me.lblbdd2)
        Me.TxtBdd2.Location = New System.Drawing.Point(192, 90)
        Me.TxtBdd2.Size = New System.Drawing.Size(300, 20)
        Me.TxtBdd2.Name = "TxtBdd2"
        Me.TxtBdd2.TabIndex = 6
        Me.FraMenu0.Controls.Add(Me.TxtBdd2)
        Me.lblbdd3.Location = New System.Drawing.Point(16, 123)
        Me.lblbdd3.Size = New System.Drawing.Size(170, 16)
        Me.lblbdd3.Name = "lblbdd3"
        Me.lblbdd3.TabIndex = 7
        Me.FraMenu0.Controls.Add(Me.lblbdd3)
        Me.TxtBdd3.Location = New System.Drawing.Point(192, 120)
        Me.TxtBdd3.Size = New System.Drawing.Size(300, 20)
        Me.TxtBdd3.Name = "TxtBdd3"
        Me.TxtBdd3.TabIndex = 8
        Me.FraMenu0.Controls.Add(Me.TxtBdd3)
        Me.FraMenu2.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu2.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu2.Visible = False
        Me.FraMenu2.Name = "FraMenu2"
        Me.FraMenu2.TabIndex = 3
        Me.Controls.Add(Me.FraMenu2)
        Me.LblPurge0.Location = New System.Drawing.Point(16, 33)
        Me.LblPurge0.Size = New System.Drawing.Size(300, 16)
        Me.LblPurge0.Name = "LblPurge0"
        Me.LblPurge0.TabIndex = 0
        Me.FraMenu2.Controls.Add(Me.LblPurge0)
        Me.TxtPurge0.Location = New System.Drawing.Point(322, 30)
        Me.TxtPurge0.Size = New System.Drawing.Size(100, 20)
        Me.TxtPurge0.Name = "TxtPurge0"
        Me.TxtPurge0.TabIndex = 1
        Me.FraMenu2.Controls.Add(Me.TxtPurge0)
        Me.ChkPurge0.Location = New System.Drawing.Point(16, 58)
        Me.ChkPurge0.Size = New System.Drawing.Size(300, 20)
        Me.ChkPurge0.Name = "ChkPurge0"
        Me.ChkPurge0.TabIndex = 2
        Me.FraMenu2.Controls.Add(Me.ChkPurge0)
        Me.TxtPurge2.Location = New System.Drawing.Point(322, 58)
        Me.TxtPurge2.Size = New System.Drawing.Size(100, 20)
        Me.TxtPurge2.Name = "TxtPurge2"
        Me.TxtPurge2.TabIndex = 3
        Me.FraMenu2.Controls.Add(Me.TxtPurge2)
        Me.LblPurge1.Location = New System.Drawing.Point(16, 113)
        Me.LblPurge1.Size = New System.Drawing.Size(300, 16)
        Me.LblPurge1.Name = "LblPurge1"
        Me.LblPurge1.TabIndex = 4
        Me.FraMenu2.Controls.Add(Me.LblPurge1)
        Me.TxtPurge1.Location = New System.Drawing.Point(322, 110)
        Me.TxtPurge1.Size = New System.Drawing.Size(100, 20)
        Me.TxtPurge1.Name = "TxtPurge1"
        Me.TxtPurge1.TabIndex = 5
        Me.FraMenu2.Controls.Add(Me.TxtPurge1)
        Me.ChkPurge1.Location = New System.Drawing.Point(16, 138)
        Me.ChkPurge1.Size = New System.Drawing.Size(300, 20)
        Me.ChkPurge1.Name = "ChkPurge1"
        Me.ChkPurge1.TabIndex = 6
        Me.FraMenu2.Controls.Add(Me.ChkPurge1)
        Me.TxtPurge3.Location = New System.Drawing.Point(322, 138)
        Me.TxtPurge3.Size = New System.Drawing.Size(100, 20)
        Me.TxtPurge3.Name = "TxtPurge3"
        Me.TxtPurge3.TabIndex = 7
        Me.FraMenu2.Controls.Add(Me.TxtPurge3)
        Me.FraMenu3.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu3.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu3.Visible = False
        Me.FraMenu3.Name = "FraMenu3"
        Me.FraMenu3.TabIndex = 4
        Me.Controls.Add(Me.FraMenu3)
        Me.RdbMethMess0.Location = New System.Drawing.Point(16, 22)
        Me.RdbMethMess0.Size = New System.Drawing.Size(400, 20)
        Me.RdbMethMess0.Name = "RdbMethMess0"
        Me.RdbMethMess0.TabIndex = 0
        Me.FraMenu3.Controls.Add(Me.RdbMethMess0)
        Me.RdbMethMess1.Location = New System.Drawing.Point(16, 46)
        Me.RdbMethMess1.Size = New System.Drawing.Size(400, 20)
        Me.RdbMethMess1.Name = "RdbMethMess1"
        Me.RdbMethMess1.TabIndex = 1
        Me.FraMenu3.Controls.Add(Me.RdbMethMess1)
        Me.RdbMethMess2.Location = New System.Drawing.Point(16, 70)
        Me.RdbMethMess2.Size = New System.Drawing.Size(400, 20)
        Me.RdbMethMess2.Name = "RdbMethMess2"
        Me.RdbMethMess2.TabIndex = 2
        Me.FraMenu3.Controls.Add(Me.RdbMethMess2)
        Me.RdbMethMess3.Location = New System.Drawing.Point(16, 94)
        Me.RdbMethMess3.Size = New System.Drawing.Size(400, 20)
        Me.RdbMethMess3.Name = "RdbMethMess3"
        Me.RdbMethMess3.TabIndex = 3
        Me.FraMenu3.Controls.Add(Me.RdbMethMess3)
        Me.FraMethMess0.Location = New System.Drawing.Point(16, 124)
        Me.FraMethMess0.Size = New System.Drawing.Size(648, 200)
        Me.FraMethMess0.Name = "FraMethMess0"
        Me.FraMethMess0.TabIndex = 4
        Me.FraMenu3.Controls.Add(Me.FraMethMess0)
        Me.LblEmail0.Location = New System.Drawing.Point(12, 25)
        Me.LblEmail0.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail0.Name = "LblEmail0"
        Me.LblEmail0.TabIndex = 0
        Me.FraMethMess0.Controls.Add(Me.LblEmail0)
        Me.TxtEmail0.Location = New System.Drawing.Point(188, 22)
        Me.TxtEmail0.Size = New System.Drawing.Size(300, 20)
        Me.TxtEmail0.Name = "TxtEmail0"
        Me.TxtEmail0.TabIndex = 1
        Me.FraMethMess0.Controls.Add(Me.TxtEmail0)
        Me.ChkAuth.Location = New System.Drawing.Point(12, 50)
        Me.ChkAuth.Size = New System.Drawing.Size(300, 20)
        Me.ChkAuth.Name = "ChkAuth"
        Me.ChkAuth.TabIndex = 2
        Me.FraMethMess0.Controls.Add(Me.ChkAuth)
        Me.LblEmail1.Location = New System.Drawing.Point(12, 81)
        Me.LblEmail1.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail1.Name = "LblEmail1"
        Me.LblEmail1.TabIndex = 3
        Me.FraMethMess0.Controls.Add(Me.LblEmail1)
        Me.TxtEmail1.Location = New System.Drawing.Point(188, 78)
        Me.TxtEmail1.Size = New System.Drawing.Size(300, 20)
        Me.TxtEmail1.Name = "TxtEmail1"
        Me.TxtEmail1.TabIndex = 4
        Me.FraMethMess0.Controls.Add(Me.TxtEmail1)
        Me.LblEmail2.Location = New System.Drawing.Point(12, 109)
        Me.LblEmail2.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail2.Name = "LblEmail2"
        Me.LblEmail2.TabIndex = 5
        Me.FraMethMess0.Controls.Add(Me.LblEmail2)
        Me.TxtEmail2.Location = New System.Drawing.Point(188, 106)
        Me.TxtEmail2.Size = New System.Drawing.Size(300, 20)
        Me.TxtEmail2.Name = "TxtEmail2"
        Me.TxtEmail2.TabIndex = 6
        Me.FraMethMess0.Controls.Add(Me.TxtEmail2)
        Me.LblEmail3.Location = New System.Drawing.Point(12, 137)
        Me.LblEmail3.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail3.Name = "LblEmail3"
        Me.LblEmail3.TabIndex = 7
        Me.FraMethMess0.Controls.Add(Me.LblEmail3)
        Me.TxtEmail3.Location = New System.Drawing.Point(188, 134)
        Me.TxtEmail3.Size = New System.Drawing.Size(300, 20)
        Me.TxtEmail3.Name = "TxtEmail3"
        Me.TxtEmail3.TabIndex = 8
        Me.FraMethMess0.Controls.Add(Me.TxtEmail3)
        Me.FraMethMess1.Location = New System.Drawing.Point(16, 124)
        Me.FraMethMess1.Size = New System.Drawing.Size(648, 300)
        Me.FraMethMess1.Name = "FraMethMess1"
        Me.FraMethMess1.TabIndex = 5
        Me.FraMenu3.Controls.Add(Me.FraMethMess1)
        Me.LblEmail4.Location = New System.Drawing.Point(12, 25)
        Me.LblEmail4.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail4.Name = "LblEmail4"
        Me.LblEmail4.TabIndex = 0
        Me.FraMethMess1.Controls.Add(Me.LblEmail4)
        Me.TxtEmail4.Location = New System.Drawing.Point(188, 22)
        Me.TxtEmail4.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail4.Name = "TxtEmail4"
        Me.TxtEmail4.TabIndex = 1
        Me.FraMethMess1.Controls.Add(Me.TxtEmail4)
        Me.LblEmail5.Location = New System.Drawing.Point(12, 55)
        Me.LblEmail5.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail5.Name = "LblEmail5"
        Me.LblEmail5.TabIndex = 2
        Me.FraMethMess1.Controls.Add(Me.LblEmail5)
        Me.TxtEmail5.Location = New System.Drawing.Point(188, 52)
        Me.TxtEmail5.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail5.Name = "TxtEmail5"
        Me.TxtEmail5.TabIndex = 3
        Me.FraMethMess1.Controls.Add(Me.TxtEmail5)
        Me.LblEmail6.Location = New System.Drawing.Point(12, 85)
        Me.LblEmail6.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail6.Name = "LblEmail6"
        Me.LblEmail6.TabIndex = 4
        Me.FraMethMess1.Controls.Add(Me.LblEmail6)
        Me.TxtEmail6.Location = New System.Drawing.Point(188, 82)
        Me.TxtEmail6.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail6.Name = "TxtEmail6"
        Me.TxtEmail6.TabIndex = 5
        Me.FraMethMess1.Controls.Add(Me.TxtEmail6)
        Me.LblEmail7.Location = New System.Drawing.Point(12, 115)
        Me.LblEmail7.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail7.Name = "LblEmail7"
        Me.LblEmail7.TabIndex = 6
        Me.FraMethMess1.Controls.Add(Me.LblEmail7)
        Me.TxtEmail7.Location = New System.Drawing.Point(188, 112)
        Me.TxtEmail7.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail7.Name = "TxtEmail7"
        Me.TxtEmail7.TabIndex = 7
        Me.FraMethMess1.Controls.Add(Me.TxtEmail7)
        Me.LblEmail8.Location = New System.Drawing.Point(12, 145)
        Me.LblEmail8.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail8.Name = "LblEmail8"
        Me.LblEmail8.TabIndex = 8
        Me.FraMethMess1.Controls.Add(Me.LblEmail8)
        Me.TxtEmail8.Location = New System.Drawing.Point(188, 142)
        Me.TxtEmail8.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail8.Name = "TxtEmail8"
        Me.TxtEmail8.TabIndex = 9
        Me.FraMethMess1.Controls.Add(Me.TxtEmail8)
        Me.LblEmail9.Location = New System.Drawing.Point(12, 175)
        Me.LblEmail9.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail9.Name = "LblEmail9"
        Me.LblEmail9.TabIndex = 10
        Me.FraMethMess1.Controls.Add(Me.LblEmail9)
        Me.TxtEmail9.Location = New System.Drawing.Point(188, 172)
        Me.TxtEmail9.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail9.Name = "TxtEmail9"
        Me.TxtEmail9.TabIndex = 11
        Me.FraMethMess1.Controls.Add(Me.TxtEmail9)
        Me.LblEmail10.Location = New System.Drawing.Point(12, 205)
        Me.LblEmail10.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail10.Name = "LblEmail10"
        Me.LblEmail10.TabIndex = 12
        Me.FraMethMess1.Controls.Add(Me.LblEmail10)
        Me.TxtEmail10.Location = New System.Drawing.Point(188, 202)
        Me.TxtEmail10.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail10.Name = "TxtEmail10"
        Me.TxtEmail10.TabIndex = 13
        Me.FraMethMess1.Controls.Add(Me.TxtEmail10)
        Me.LblEmail11.Location = New System.Drawing.Point(12, 235)
        Me.LblEmail11.Size = New System.Drawing.Size(170, 16)
        Me.LblEmail11.Name = "LblEmail11"
        Me.LblEmail11.TabIndex = 14
        Me.FraMethMess1.Controls.Add(Me.LblEmail11)
        Me.TxtEmail11.Location = New System.Drawing.Point(188, 232)
        Me.TxtEmail11.Size = New System.Drawing.Size(440, 20)
        Me.TxtEmail11.Name = "TxtEmail11"
        Me.TxtEmail11.TabIndex = 15
        Me.FraMethMess1.Controls.Add(Me.TxtEmail11)
        Me.FraMenu4.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu4.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu4.Visible = False
        Me.FraMenu4.Name = "FraMenu4"
        Me.FraMenu4.TabIndex = 5
        Me.Controls.Add(Me.FraMenu4)
        Me.TlbUtil.Name = "TlbUtil"
        Me.TlbUtil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbUtil_Button1, Me._TlbUtil_Button2, Me._TlbUtil_Button3, Me._TlbUtil_Button4, Me._TlbUtil_Button5})
        Me.FraMenu4.Controls.Add(Me.TlbUtil)
        Me.LstvUtil.Location = New System.Drawing.Point(8, 50)
        Me.LstvUtil.Size = New System.Drawing.Size(220, 430)
        Me.LstvUtil.View = System.Windows.Forms.View.Details
        Me.LstvUtil.FullRowSelect = True
        Me.LstvUtil.MultiSelect = False
        Me.LstvUtil.HideSelection = False
        Me.LstvUtil.Name = "LstvUtil"
        Me.LstvUtil.TabIndex = 0
        Me.LstvUtil.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvUtil_ColumnHeader_1, Me._LstvUtil_ColumnHeader_2})
        Me._LstvUtil_ColumnHeader_1.Width = 100
        Me._LstvUtil_ColumnHeader_2.Width = 100
        Me.FraMenu4.Controls.Add(Me.LstvUtil)
        Me.TbsUtil.Location = New System.Drawing.Point(236, 50)
        Me.TbsUtil.Size = New System.Drawing.Size(436, 430)
        Me.TbsUtil.Name = "TbsUtil"
        Me.TbsUtil.TabIndex = 1
        Me.FraMenu4.Controls.Add(Me.TbsUtil)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TbsUtil.TabPages.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TbsUtil.TabPages.Add(Me.TabPage4)
        Me.FraUtil.Location = New System.Drawing.Point(4, 4)
        Me.FraUtil.Size = New System.Drawing.Size(420, 390)
        Me.FraUtil.Enabled = False
        Me.FraUtil.Name = "FraUtil"
        Me.FraUtil.TabIndex = 0
        Me.TabPage3.Controls.Add(Me.FraUtil)
        Me.LblUtil0.Location = New System.Drawing.Point(10, 23)
        Me.LblUtil0.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil0.Name = "LblUtil0"
        Me.LblUtil0.TabIndex = 0
        Me.FraUtil.Controls.Add(Me.LblUtil0)
        Me.TxtUtil0.Location = New System.Drawing.Point(146, 20)
        Me.TxtUtil0.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil0.Name = "TxtUtil0"
        Me.TxtUtil0.TabIndex = 1
        Me.FraUtil.Controls.Add(Me.TxtUtil0)
        Me.LblUtil1.Location = New System.Drawing.Point(10, 51)
        Me.LblUtil1.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil1.Name = "LblUtil1"
        Me.LblUtil1.TabIndex = 2
        Me.FraUtil.Controls.Add(Me.LblUtil1)
        Me.TxtUtil1.Location = New System.Drawing.Point(146, 48)
        Me.TxtUtil1.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil1.Name = "TxtUtil1"
        Me.TxtUtil1.TabIndex = 3
        Me.FraUtil.Controls.Add(Me.TxtUtil1)
        Me.LblUtil2.Location = New System.Drawing.Point(10, 79)
        Me.LblUtil2.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil2.Name = "LblUtil2"
        Me.LblUtil2.TabIndex = 4
        Me.FraUtil.Controls.Add(Me.LblUtil2)
        Me.TxtUtil2.Location = New System.Drawing.Point(146, 76)
        Me.TxtUtil2.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil2.Name = "TxtUtil2"
        Me.TxtUtil2.TabIndex = 5
        Me.FraUtil.Controls.Add(Me.TxtUtil2)
        Me.LblUtil3.Location = New System.Drawing.Point(10, 107)
        Me.LblUtil3.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil3.Name = "LblUtil3"
        Me.LblUtil3.TabIndex = 6
        Me.FraUtil.Controls.Add(Me.LblUtil3)
        Me.TxtUtil3.Location = New System.Drawing.Point(146, 104)
        Me.TxtUtil3.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil3.Name = "TxtUtil3"
        Me.TxtUtil3.TabIndex = 7
        Me.FraUtil.Controls.Add(Me.TxtUtil3)
        Me.LblUtil4.Location = New System.Drawing.Point(10, 135)
        Me.LblUtil4.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil4.Name = "LblUtil4"
        Me.LblUtil4.TabIndex = 8
        Me.FraUtil.Controls.Add(Me.LblUtil4)
        Me.TxtUtil4.Location = New System.Drawing.Point(146, 132)
        Me.TxtUtil4.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil4.Name = "TxtUtil4"
        Me.TxtUtil4.TabIndex = 9
        Me.FraUtil.Controls.Add(Me.TxtUtil4)
        Me.LblUtil5.Location = New System.Drawing.Point(10, 163)
        Me.LblUtil5.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil5.Name = "LblUtil5"
        Me.LblUtil5.TabIndex = 10
        Me.FraUtil.Controls.Add(Me.LblUtil5)
        Me.TxtUtil5.Location = New System.Drawing.Point(146, 160)
        Me.TxtUtil5.Size = New System.Drawing.Size(260, 20)
        Me.TxtUtil5.Name = "TxtUtil5"
        Me.TxtUtil5.TabIndex = 11
        Me.FraUtil.Controls.Add(Me.TxtUtil5)
        Me.OptBLangue0.Location = New System.Drawing.Point(146, 190)
        Me.OptBLangue0.Size = New System.Drawing.Size(120, 20)
        Me.OptBLangue0.Name = "OptBLangue0"
        Me.OptBLangue0.TabIndex = 12
        Me.FraUtil.Controls.Add(Me.OptBLangue0)
        Me.OptBLangue1.Location = New System.Drawing.Point(276, 190)
        Me.OptBLangue1.Size = New System.Drawing.Size(120, 20)
        Me.OptBLangue1.Name = "OptBLangue1"
        Me.OptBLangue1.TabIndex = 13
        Me.FraUtil.Controls.Add(Me.OptBLangue1)
        Me.ChkIdUtil0.Location = New System.Drawing.Point(10, 220)
        Me.ChkIdUtil0.Size = New System.Drawing.Size(380, 20)
        Me.ChkIdUtil0.Name = "ChkIdUtil0"
        Me.ChkIdUtil0.TabIndex = 14
        Me.FraUtil.Controls.Add(Me.ChkIdUtil0)
        Me.ChkIdUtil1.Location = New System.Drawing.Point(10, 246)
        Me.ChkIdUtil1.Size = New System.Drawing.Size(380, 20)
        Me.ChkIdUtil1.Name = "ChkIdUtil1"
        Me.ChkIdUtil1.TabIndex = 15
        Me.FraUtil.Controls.Add(Me.ChkIdUtil1)
        Me.ChkIdUtil3.Location = New System.Drawing.Point(10, 272)
        Me.ChkIdUtil3.Size = New System.Drawing.Size(380, 20)
        Me.ChkIdUtil3.Name = "ChkIdUtil3"
        Me.ChkIdUtil3.TabIndex = 16
        Me.FraUtil.Controls.Add(Me.ChkIdUtil3)
        Me.ChkIdUtil2.Location = New System.Drawing.Point(10, 298)
        Me.ChkIdUtil2.Size = New System.Drawing.Size(380, 20)
        Me.ChkIdUtil2.Name = "ChkIdUtil2"
        Me.ChkIdUtil2.TabIndex = 17
        Me.FraUtil.Controls.Add(Me.ChkIdUtil2)
        Me.LblUtil6.Location = New System.Drawing.Point(10, 329)
        Me.LblUtil6.Size = New System.Drawing.Size(130, 16)
        Me.LblUtil6.Visible = False
        Me.LblUtil6.Name = "LblUtil6"
        Me.LblUtil6.TabIndex = 18
        Me.FraUtil.Controls.Add(Me.LblUtil6)
        Me.TxtUtil6.Location = New System.Drawing.Point(146, 326)
        Me.TxtUtil6.Size = New System.Drawing.Size(120, 20)
        Me.TxtUtil6.Visible = False
        Me.TxtUtil6.Name = "TxtUtil6"
        Me.TxtUtil6.TabIndex = 19
        Me.FraUtil.Controls.Add(Me.TxtUtil6)
        Me.FraDroitsUtil.Location = New System.Drawing.Point(4, 4)
        Me.FraDroitsUtil.Size = New System.Drawing.Size(420, 320)
        Me.FraDroitsUtil.Name = "FraDroitsUtil"
        Me.FraDroitsUtil.TabIndex = 0
        Me.TabPage4.Controls.Add(Me.FraDroitsUtil)
        Me.LblTitreDroit0.Location = New System.Drawing.Point(8, 16)
        Me.LblTitreDroit0.Size = New System.Drawing.Size(196, 18)
        Me.LblTitreDroit0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitreDroit0.Name = "LblTitreDroit0"
        Me.LblTitreDroit0.TabIndex = 0
        Me.FraDroitsUtil.Controls.Add(Me.LblTitreDroit0)
        Me.LblDroitsM1_0.Location = New System.Drawing.Point(18, 35)
        Me.LblDroitsM1_0.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM1_0.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM1_0.Name = "LblDroitsM1_0"
        Me.LblDroitsM1_0.TabIndex = 1
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM1_0)
        Me.LblDroitsM1_1.Location = New System.Drawing.Point(18, 53)
        Me.LblDroitsM1_1.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM1_1.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM1_1.Name = "LblDroitsM1_1"
        Me.LblDroitsM1_1.TabIndex = 2
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM1_1)
        Me.LblDroitsM1_2.Location = New System.Drawing.Point(18, 71)
        Me.LblDroitsM1_2.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM1_2.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM1_2.Name = "LblDroitsM1_2"
        Me.LblDroitsM1_2.TabIndex = 3
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM1_2)
        Me.LblDroitsM1_3.Location = New System.Drawing.Point(18, 89)
        Me.LblDroitsM1_3.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM1_3.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM1_3.Name = "LblDroitsM1_3"
        Me.LblDroitsM1_3.TabIndex = 4
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM1_3)
        Me.LblTitreDroit1.Location = New System.Drawing.Point(212, 16)
        Me.LblTitreDroit1.Size = New System.Drawing.Size(196, 18)
        Me.LblTitreDroit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitreDroit1.Name = "LblTitreDroit1"
        Me.LblTitreDroit1.TabIndex = 5
        Me.FraDroitsUtil.Controls.Add(Me.LblTitreDroit1)
        Me.LblDroitsM2_0.Location = New System.Drawing.Point(222, 35)
        Me.LblDroitsM2_0.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM2_0.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM2_0.Name = "LblDroitsM2_0"
        Me.LblDroitsM2_0.TabIndex = 6
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM2_0)
        Me.LblDroitsM2_1.Location = New System.Drawing.Point(222, 53)
        Me.LblDroitsM2_1.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM2_1.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM2_1.Name = "LblDroitsM2_1"
        Me.LblDroitsM2_1.TabIndex = 7
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM2_1)
        Me.LblDroitsM2_2.Location = New System.Drawing.Point(222, 71)
        Me.LblDroitsM2_2.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM2_2.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM2_2.Name = "LblDroitsM2_2"
        Me.LblDroitsM2_2.TabIndex = 8
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM2_2)
        Me.LblDroitsM2_3.Location = New System.Drawing.Point(222, 89)
        Me.LblDroitsM2_3.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM2_3.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM2_3.Name = "LblDroitsM2_3"
        Me.LblDroitsM2_3.TabIndex = 9
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM2_3)
        Me.LblDroitsM2_4.Location = New System.Drawing.Point(222, 107)
        Me.LblDroitsM2_4.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM2_4.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM2_4.Name = "LblDroitsM2_4"
        Me.LblDroitsM2_4.TabIndex = 10
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM2_4)
        Me.LblTitreDroit2.Location = New System.Drawing.Point(8, 115)
        Me.LblTitreDroit2.Size = New System.Drawing.Size(196, 18)
        Me.LblTitreDroit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitreDroit2.Name = "LblTitreDroit2"
        Me.LblTitreDroit2.TabIndex = 11
        Me.FraDroitsUtil.Controls.Add(Me.LblTitreDroit2)
        Me.LblDroitsM3_0.Location = New System.Drawing.Point(18, 134)
        Me.LblDroitsM3_0.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM3_0.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM3_0.Name = "LblDroitsM3_0"
        Me.LblDroitsM3_0.TabIndex = 12
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM3_0)
        Me.LblDroitsM3_1.Location = New System.Drawing.Point(18, 152)
        Me.LblDroitsM3_1.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM3_1.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM3_1.Name = "LblDroitsM3_1"
        Me.LblDroitsM3_1.TabIndex = 13
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM3_1)
        Me.LblDroitsM3_2.Location = New System.Drawing.Point(18, 170)
        Me.LblDroitsM3_2.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM3_2.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM3_2.Name = "LblDroitsM3_2"
        Me.LblDroitsM3_2.TabIndex = 14
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM3_2)
        Me.LblTitreDroit3.Location = New System.Drawing.Point(212, 133)
        Me.LblTitreDroit3.Size = New System.Drawing.Size(196, 18)
        Me.LblTitreDroit3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitreDroit3.Name = "LblTitreDroit3"
        Me.LblTitreDroit3.TabIndex = 15
        Me.FraDroitsUtil.Controls.Add(Me.LblTitreDroit3)
        Me.LblDroitsM4_0.Location = New System.Drawing.Point(222, 152)
        Me.LblDroitsM4_0.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM4_0.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM4_0.Name = "LblDroitsM4_0"
        Me.LblDroitsM4_0.TabIndex = 16
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM4_0)
        Me.LblDroitsM4_1.Location = New System.Drawing.Point(222, 170)
        Me.LblDroitsM4_1.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM4_1.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM4_1.Name = "LblDroitsM4_1"
        Me.LblDroitsM4_1.TabIndex = 17
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM4_1)
        Me.LblTitreDroit4.Location = New System.Drawing.Point(8, 196)
        Me.LblTitreDroit4.Size = New System.Drawing.Size(196, 18)
        Me.LblTitreDroit4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitreDroit4.Name = "LblTitreDroit4"
        Me.LblTitreDroit4.TabIndex = 18
        Me.FraDroitsUtil.Controls.Add(Me.LblTitreDroit4)
        Me.LblDroitsM5_0.Location = New System.Drawing.Point(18, 215)
        Me.LblDroitsM5_0.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM5_0.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM5_0.Name = "LblDroitsM5_0"
        Me.LblDroitsM5_0.TabIndex = 19
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM5_0)
        Me.LblDroitsM5_1.Location = New System.Drawing.Point(18, 233)
        Me.LblDroitsM5_1.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM5_1.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM5_1.Name = "LblDroitsM5_1"
        Me.LblDroitsM5_1.TabIndex = 20
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM5_1)
        Me.LblDroitsM5_2.Location = New System.Drawing.Point(18, 251)
        Me.LblDroitsM5_2.Size = New System.Drawing.Size(186, 17)
        Me.LblDroitsM5_2.ForeColor = System.Drawing.Color.Red
        Me.LblDroitsM5_2.Name = "LblDroitsM5_2"
        Me.LblDroitsM5_2.TabIndex = 21
        Me.FraDroitsUtil.Controls.Add(Me.LblDroitsM5_2)
        Me.LblExpliq.Location = New System.Drawing.Point(4, 330)
        Me.LblExpliq.Size = New System.Drawing.Size(420, 60)
        Me.LblExpliq.Name = "LblExpliq"
        Me.LblExpliq.TabIndex = 1
        Me.TabPage4.Controls.Add(Me.LblExpliq)
        Me.FraMenu5.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu5.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu5.Visible = False
        Me.FraMenu5.Name = "FraMenu5"
        Me.FraMenu5.TabIndex = 6
        Me.Controls.Add(Me.FraMenu5)
        Me.TbsParam.Location = New System.Drawing.Point(8, 18)
        Me.TbsParam.Size = New System.Drawing.Size(664, 464)
        Me.TbsParam.Name = "TbsParam"
        Me.TbsParam.TabIndex = 0
        Me.FraMenu5.Controls.Add(Me.TbsParam)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TbsParam.TabPages.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TbsParam.TabPages.Add(Me.TabPage2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TbsParam.TabPages.Add(Me.TabPage7)
        Me.FraParam0.Location = New System.Drawing.Point(4, 4)
        Me.FraParam0.Size = New System.Drawing.Size(648, 420)
        Me.FraParam0.Name = "FraParam0"
        Me.FraParam0.TabIndex = 0
        Me.TabPage1.Controls.Add(Me.FraParam0)
        Me.LblVocab0.Location = New System.Drawing.Point(10, 23)
        Me.LblVocab0.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab0.Name = "LblVocab0"
        Me.LblVocab0.TabIndex = 0
        Me.FraParam0.Controls.Add(Me.LblVocab0)
        Me.TxtVocab0.Location = New System.Drawing.Point(186, 20)
        Me.TxtVocab0.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab0.Name = "TxtVocab0"
        Me.TxtVocab0.TabIndex = 1
        Me.FraParam0.Controls.Add(Me.TxtVocab0)
        Me.LblVocab1.Location = New System.Drawing.Point(10, 53)
        Me.LblVocab1.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab1.Name = "LblVocab1"
        Me.LblVocab1.TabIndex = 2
        Me.FraParam0.Controls.Add(Me.LblVocab1)
        Me.TxtVocab1.Location = New System.Drawing.Point(186, 50)
        Me.TxtVocab1.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab1.Name = "TxtVocab1"
        Me.TxtVocab1.TabIndex = 3
        Me.FraParam0.Controls.Add(Me.TxtVocab1)
        Me.LblVocab2.Location = New System.Drawing.Point(10, 83)
        Me.LblVocab2.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab2.Name = "LblVocab2"
        Me.LblVocab2.TabIndex = 4
        Me.FraParam0.Controls.Add(Me.LblVocab2)
        Me.TxtVocab2.Location = New System.Drawing.Point(186, 80)
        Me.TxtVocab2.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab2.Name = "TxtVocab2"
        Me.TxtVocab2.TabIndex = 5
        Me.FraParam0.Controls.Add(Me.TxtVocab2)
        Me.LblVocab3.Location = New System.Drawing.Point(10, 113)
        Me.LblVocab3.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab3.Name = "LblVocab3"
        Me.LblVocab3.TabIndex = 6
        Me.FraParam0.Controls.Add(Me.LblVocab3)
        Me.TxtVocab3.Location = New System.Drawing.Point(186, 110)
        Me.TxtVocab3.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab3.Name = "TxtVocab3"
        Me.TxtVocab3.TabIndex = 7
        Me.FraParam0.Controls.Add(Me.TxtVocab3)
        Me.LblVocab4.Location = New System.Drawing.Point(10, 143)
        Me.LblVocab4.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab4.Name = "LblVocab4"
        Me.LblVocab4.TabIndex = 8
        Me.FraParam0.Controls.Add(Me.LblVocab4)
        Me.TxtVocab4.Location = New System.Drawing.Point(186, 140)
        Me.TxtVocab4.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab4.Name = "TxtVocab4"
        Me.TxtVocab4.TabIndex = 9
        Me.FraParam0.Controls.Add(Me.TxtVocab4)
        Me.LblVocab5.Location = New System.Drawing.Point(10, 173)
        Me.LblVocab5.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab5.Name = "LblVocab5"
        Me.LblVocab5.TabIndex = 10
        Me.FraParam0.Controls.Add(Me.LblVocab5)
        Me.TxtVocab5.Location = New System.Drawing.Point(186, 170)
        Me.TxtVocab5.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab5.Name = "TxtVocab5"
        Me.TxtVocab5.TabIndex = 11
        Me.FraParam0.Controls.Add(Me.TxtVocab5)
        Me.LblVocab6.Location = New System.Drawing.Point(10, 203)
        Me.LblVocab6.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab6.Name = "LblVocab6"
        Me.LblVocab6.TabIndex = 12
        Me.FraParam0.Controls.Add(Me.LblVocab6)
        Me.TxtVocab6.Location = New System.Drawing.Point(186, 200)
        Me.TxtVocab6.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab6.Name = "TxtVocab6"
        Me.TxtVocab6.TabIndex = 13
        Me.FraParam0.Controls.Add(Me.TxtVocab6)
        Me.LblVocab7.Location = New System.Drawing.Point(10, 233)
        Me.LblVocab7.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab7.Name = "LblVocab7"
        Me.LblVocab7.TabIndex = 14
        Me.FraParam0.Controls.Add(Me.LblVocab7)
        Me.TxtVocab7.Location = New System.Drawing.Point(186, 230)
        Me.TxtVocab7.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab7.Name = "TxtVocab7"
        Me.TxtVocab7.TabIndex = 15
        Me.FraParam0.Controls.Add(Me.TxtVocab7)
        Me.LblVocab8.Location = New System.Drawing.Point(10, 263)
        Me.LblVocab8.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab8.Name = "LblVocab8"
        Me.LblVocab8.TabIndex = 16
        Me.FraParam0.Controls.Add(Me.LblVocab8)
        Me.TxtVocab8.Location = New System.Drawing.Point(186, 260)
        Me.TxtVocab8.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab8.Name = "TxtVocab8"
        Me.TxtVocab8.TabIndex = 17
        Me.FraParam0.Controls.Add(Me.TxtVocab8)
        Me.LblVocab9.Location = New System.Drawing.Point(330, 23)
        Me.LblVocab9.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab9.Name = "LblVocab9"
        Me.LblVocab9.TabIndex = 18
        Me.FraParam0.Controls.Add(Me.LblVocab9)
        Me.TxtVocab9.Location = New System.Drawing.Point(506, 20)
        Me.TxtVocab9.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab9.Name = "TxtVocab9"
        Me.TxtVocab9.TabIndex = 19
        Me.FraParam0.Controls.Add(Me.TxtVocab9)
        Me.LblVocab10.Location = New System.Drawing.Point(330, 53)
        Me.LblVocab10.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab10.Name = "LblVocab10"
        Me.LblVocab10.TabIndex = 20
        Me.FraParam0.Controls.Add(Me.LblVocab10)
        Me.TxtVocab10.Location = New System.Drawing.Point(506, 50)
        Me.TxtVocab10.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab10.Name = "TxtVocab10"
        Me.TxtVocab10.TabIndex = 21
        Me.FraParam0.Controls.Add(Me.TxtVocab10)
        Me.LblVocab11.Location = New System.Drawing.Point(330, 83)
        Me.LblVocab11.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab11.Name = "LblVocab11"
        Me.LblVocab11.TabIndex = 22
        Me.FraParam0.Controls.Add(Me.LblVocab11)
        Me.TxtVocab11.Location = New System.Drawing.Point(506, 80)
        Me.TxtVocab11.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab11.Name = "TxtVocab11"
        Me.TxtVocab11.TabIndex = 23
        Me.FraParam0.Controls.Add(Me.TxtVocab11)
        Me.LblVocab12.Location = New System.Drawing.Point(330, 113)
        Me.LblVocab12.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab12.Name = "LblVocab12"
        Me.LblVocab12.TabIndex = 24
        Me.FraParam0.Controls.Add(Me.LblVocab12)
        Me.TxtVocab12.Location = New System.Drawing.Point(506, 110)
        Me.TxtVocab12.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab12.Name = "TxtVocab12"
        Me.TxtVocab12.TabIndex = 25
        Me.FraParam0.Controls.Add(Me.TxtVocab12)
        Me.LblVocab13.Location = New System.Drawing.Point(330, 143)
        Me.LblVocab13.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab13.Name = "LblVocab13"
        Me.LblVocab13.TabIndex = 26
        Me.FraParam0.Controls.Add(Me.LblVocab13)
        Me.TxtVocab13.Location = New System.Drawing.Point(506, 140)
        Me.TxtVocab13.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab13.Name = "TxtVocab13"
        Me.TxtVocab13.TabIndex = 27
        Me.FraParam0.Controls.Add(Me.TxtVocab13)
        Me.LblVocab14.Location = New System.Drawing.Point(330, 173)
        Me.LblVocab14.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab14.Name = "LblVocab14"
        Me.LblVocab14.TabIndex = 28
        Me.FraParam0.Controls.Add(Me.LblVocab14)
        Me.TxtVocab14.Location = New System.Drawing.Point(506, 170)
        Me.TxtVocab14.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab14.Name = "TxtVocab14"
        Me.TxtVocab14.TabIndex = 29
        Me.FraParam0.Controls.Add(Me.TxtVocab14)
        Me.LblVocab15.Location = New System.Drawing.Point(330, 203)
        Me.LblVocab15.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab15.Name = "LblVocab15"
        Me.LblVocab15.TabIndex = 30
        Me.FraParam0.Controls.Add(Me.LblVocab15)
        Me.TxtVocab15.Location = New System.Drawing.Point(506, 200)
        Me.TxtVocab15.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab15.Name = "TxtVocab15"
        Me.TxtVocab15.TabIndex = 31
        Me.FraParam0.Controls.Add(Me.TxtVocab15)
        Me.LblVocab16.Location = New System.Drawing.Point(330, 233)
        Me.LblVocab16.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab16.Name = "LblVocab16"
        Me.LblVocab16.TabIndex = 32
        Me.FraParam0.Controls.Add(Me.LblVocab16)
        Me.TxtVocab16.Location = New System.Drawing.Point(506, 230)
        Me.TxtVocab16.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab16.Name = "TxtVocab16"
        Me.TxtVocab16.TabIndex = 33
        Me.FraParam0.Controls.Add(Me.TxtVocab16)
        Me.LblVocab17.Location = New System.Drawing.Point(330, 263)
        Me.LblVocab17.Size = New System.Drawing.Size(170, 16)
        Me.LblVocab17.Name = "LblVocab17"
        Me.LblVocab17.TabIndex = 34
        Me.FraParam0.Controls.Add(Me.LblVocab17)
        Me.TxtVocab17.Location = New System.Drawing.Point(506, 260)
        Me.TxtVocab17.Size = New System.Drawing.Size(130, 20)
        Me.TxtVocab17.Name = "TxtVocab17"
        Me.TxtVocab17.TabIndex = 35
        Me.FraParam0.Controls.Add(Me.TxtVocab17)
        Me.FraParam1.Location = New System.Drawing.Point(4, 4)
        Me.FraParam1.Size = New System.Drawing.Size(648, 236)
        Me.FraParam1.Name = "FraParam1"
        Me.FraParam1.TabIndex = 0
        Me.TabPage2.Controls.Add(Me.FraParam1)
        Me.LblParam12.Location = New System.Drawing.Point(10, 23)
        Me.LblParam12.Size = New System.Drawing.Size(170, 16)
        Me.LblParam12.Name = "LblParam12"
        Me.LblParam12.TabIndex = 0
        Me.FraParam1.Controls.Add(Me.LblParam12)
        Me.TxtParam12.Location = New System.Drawing.Point(186, 20)
        Me.TxtParam12.Size = New System.Drawing.Size(450, 20)
        Me.TxtParam12.Name = "TxtParam12"
        Me.TxtParam12.TabIndex = 1
        Me.FraParam1.Controls.Add(Me.TxtParam12)
        Me.LblParam1.Location = New System.Drawing.Point(10, 51)
        Me.LblParam1.Size = New System.Drawing.Size(170, 17)
        Me.LblParam1.Name = "LblParam1"
        Me.LblParam1.TabIndex = 2
        Me.FraParam1.Controls.Add(Me.LblParam1)
        Me.TxtParam1.Location = New System.Drawing.Point(186, 48)
        Me.TxtParam1.Size = New System.Drawing.Size(450, 60)
        Me.TxtParam1.Multiline = True
        Me.TxtParam1.Name = "TxtParam1"
        Me.TxtParam1.TabIndex = 3
        Me.FraParam1.Controls.Add(Me.TxtParam1)
        Me.ChkParam2.Location = New System.Drawing.Point(10, 114)
        Me.ChkParam2.Size = New System.Drawing.Size(600, 20)
        Me.ChkParam2.Name = "ChkParam2"
        Me.ChkParam2.TabIndex = 4
        Me.FraParam1.Controls.Add(Me.ChkParam2)
        Me.LblParam13.Location = New System.Drawing.Point(10, 143)
        Me.LblParam13.Size = New System.Drawing.Size(170, 17)
        Me.LblParam13.Name = "LblParam13"
        Me.LblParam13.TabIndex = 5
        Me.FraParam1.Controls.Add(Me.LblParam13)
        Me.TxtParam13.Location = New System.Drawing.Point(186, 140)
        Me.TxtParam13.Size = New System.Drawing.Size(450, 60)
        Me.TxtParam13.Multiline = True
        Me.TxtParam13.Name = "TxtParam13"
        Me.TxtParam13.TabIndex = 6
        Me.FraParam1.Controls.Add(Me.TxtParam13)
        Me.ChkParam0.Location = New System.Drawing.Point(10, 206)
        Me.ChkParam0.Size = New System.Drawing.Size(600, 20)
        Me.ChkParam0.Name = "ChkParam0"
        Me.ChkParam0.TabIndex = 7
        Me.FraParam1.Controls.Add(Me.ChkParam0)
        Me.ChkParam1.Location = New System.Drawing.Point(14, 246)
        Me.ChkParam1.Size = New System.Drawing.Size(600, 20)
        Me.ChkParam1.Name = "ChkParam1"
        Me.ChkParam1.TabIndex = 1
        Me.TabPage2.Controls.Add(Me.ChkParam1)
        Me.LblParam2.Location = New System.Drawing.Point(14, 275)
        Me.LblParam2.Size = New System.Drawing.Size(300, 16)
        Me.LblParam2.Name = "LblParam2"
        Me.LblParam2.TabIndex = 2
        Me.TabPage2.Controls.Add(Me.LblParam2)
        Me.TxtParam2.Location = New System.Drawing.Point(320, 272)
        Me.TxtParam2.Size = New System.Drawing.Size(40, 20)
        Me.TxtParam2.Name = "TxtParam2"
        Me.TxtParam2.TabIndex = 3
        Me.TabPage2.Controls.Add(Me.TxtParam2)
        Me.LblParam8.Location = New System.Drawing.Point(14, 303)
        Me.LblParam8.Size = New System.Drawing.Size(170, 16)
        Me.LblParam8.Name = "LblParam8"
        Me.LblParam8.TabIndex = 4
        Me.TabPage2.Controls.Add(Me.LblParam8)
        Me.TxtParam8.Location = New System.Drawing.Point(190, 300)
        Me.TxtParam8.Size = New System.Drawing.Size(400, 20)
        Me.TxtParam8.Name = "TxtParam8"
        Me.TxtParam8.TabIndex = 5
        Me.TabPage2.Controls.Add(Me.TxtParam8)
        Me.cmdDossier.Location = New System.Drawing.Point(596, 299)
        Me.cmdDossier.Size = New System.Drawing.Size(30, 22)
        Me.cmdDossier.Text = "..."
        Me.cmdDossier.Name = "cmdDossier"
        Me.cmdDossier.TabIndex = 6
        Me.TabPage2.Controls.Add(Me.cmdDossier)
        Me.ChkParam4.Location = New System.Drawing.Point(14, 328)
        Me.ChkParam4.Size = New System.Drawing.Size(600, 20)
        Me.ChkParam4.Name = "ChkParam4"
        Me.ChkParam4.TabIndex = 7
        Me.TabPage2.Controls.Add(Me.ChkParam4)
        Me.ChkParam5.Location = New System.Drawing.Point(14, 352)
        Me.ChkParam5.Size = New System.Drawing.Size(600, 20)
        Me.ChkParam5.Name = "ChkParam5"
        Me.ChkParam5.TabIndex = 8
        Me.TabPage2.Controls.Add(Me.ChkParam5)
        Me.LblParam9.Location = New System.Drawing.Point(14, 381)
        Me.LblParam9.Size = New System.Drawing.Size(300, 16)
        Me.LblParam9.Name = "LblParam9"
        Me.LblParam9.TabIndex = 9
        Me.TabPage2.Controls.Add(Me.LblParam9)
        Me.TxtParam9.Location = New System.Drawing.Point(320, 378)
        Me.TxtParam9.Size = New System.Drawing.Size(40, 20)
        Me.TxtParam9.Name = "TxtParam9"
        Me.TxtParam9.TabIndex = 10
        Me.TabPage2.Controls.Add(Me.TxtParam9)
        Me.FraParam2.Location = New System.Drawing.Point(4, 4)
        Me.FraParam2.Size = New System.Drawing.Size(648, 300)
        Me.FraParam2.Name = "FraParam2"
        Me.FraParam2.TabIndex = 0
        Me.TabPage7.Controls.Add(Me.FraParam2)
        Me.LblParam3.Location = New System.Drawing.Point(10, 23)
        Me.LblParam3.Size = New System.Drawing.Size(220, 16)
        Me.LblParam3.Name = "LblParam3"
        Me.LblParam3.TabIndex = 0
        Me.FraParam2.Controls.Add(Me.LblParam3)
        Me.TxtParam3.Location = New System.Drawing.Point(236, 20)
        Me.TxtParam3.Size = New System.Drawing.Size(60, 20)
        Me.TxtParam3.Name = "TxtParam3"
        Me.TxtParam3.TabIndex = 1
        Me.FraParam2.Controls.Add(Me.TxtParam3)
        Me.LblParam14.Location = New System.Drawing.Point(10, 55)
        Me.LblParam14.Size = New System.Drawing.Size(220, 16)
        Me.LblParam14.Name = "LblParam14"
        Me.LblParam14.TabIndex = 2
        Me.FraParam2.Controls.Add(Me.LblParam14)
        Me.CboParam0.Location = New System.Drawing.Point(236, 52)
        Me.CboParam0.Size = New System.Drawing.Size(200, 21)
        Me.CboParam0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboParam0.Name = "CboParam0"
        Me.CboParam0.TabIndex = 3
        Me.FraParam2.Controls.Add(Me.CboParam0)
        Me.LblParam4.Location = New System.Drawing.Point(10, 93)
        Me.LblParam4.Size = New System.Drawing.Size(220, 16)
        Me.LblParam4.Name = "LblParam4"
        Me.LblParam4.TabIndex = 4
        Me.FraParam2.Controls.Add(Me.LblParam4)
        Me.TxtParam4.Location = New System.Drawing.Point(236, 90)
        Me.TxtParam4.Size = New System.Drawing.Size(60, 20)
        Me.TxtParam4.Name = "TxtParam4"
        Me.TxtParam4.TabIndex = 5
        Me.FraParam2.Controls.Add(Me.TxtParam4)
        Me.LblParam15.Location = New System.Drawing.Point(310, 93)
        Me.LblParam15.Size = New System.Drawing.Size(120, 16)
        Me.LblParam15.Name = "LblParam15"
        Me.LblParam15.TabIndex = 6
        Me.FraParam2.Controls.Add(Me.LblParam15)
        Me.CboParam1.Location = New System.Drawing.Point(436, 90)
        Me.CboParam1.Size = New System.Drawing.Size(60, 21)
        Me.CboParam1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboParam1.Name = "CboParam1"
        Me.CboParam1.TabIndex = 7
        Me.FraParam2.Controls.Add(Me.CboParam1)
        Me.LblParam5.Location = New System.Drawing.Point(10, 123)
        Me.LblParam5.Size = New System.Drawing.Size(220, 16)
        Me.LblParam5.Name = "LblParam5"
        Me.LblParam5.TabIndex = 8
        Me.FraParam2.Controls.Add(Me.LblParam5)
        Me.TxtParam5.Location = New System.Drawing.Point(236, 120)
        Me.TxtParam5.Size = New System.Drawing.Size(60, 20)
        Me.TxtParam5.Name = "TxtParam5"
        Me.TxtParam5.TabIndex = 9
        Me.FraParam2.Controls.Add(Me.TxtParam5)
        Me.LblParam6.Location = New System.Drawing.Point(10, 163)
        Me.LblParam6.Size = New System.Drawing.Size(220, 16)
        Me.LblParam6.Name = "LblParam6"
        Me.LblParam6.TabIndex = 10
        Me.FraParam2.Controls.Add(Me.LblParam6)
        Me.TxtParam6.Location = New System.Drawing.Point(236, 160)
        Me.TxtParam6.Size = New System.Drawing.Size(60, 20)
        Me.TxtParam6.Name = "TxtParam6"
        Me.TxtParam6.TabIndex = 11
        Me.FraParam2.Controls.Add(Me.TxtParam6)
        Me.LblParam16.Location = New System.Drawing.Point(310, 163)
        Me.LblParam16.Size = New System.Drawing.Size(120, 16)
        Me.LblParam16.Name = "LblParam16"
        Me.LblParam16.TabIndex = 12
        Me.FraParam2.Controls.Add(Me.LblParam16)
        Me.CboParam2.Location = New System.Drawing.Point(436, 160)
        Me.CboParam2.Size = New System.Drawing.Size(60, 21)
        Me.CboParam2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboParam2.Name = "CboParam2"
        Me.CboParam2.TabIndex = 13
        Me.FraParam2.Controls.Add(Me.CboParam2)
        Me.LblParam7.Location = New System.Drawing.Point(10, 193)
        Me.LblParam7.Size = New System.Drawing.Size(220, 16)
        Me.LblParam7.Name = "LblParam7"
        Me.LblParam7.TabIndex = 14
        Me.FraParam2.Controls.Add(Me.LblParam7)
        Me.TxtParam7.Location = New System.Drawing.Point(236, 190)
        Me.TxtParam7.Size = New System.Drawing.Size(60, 20)
        Me.TxtParam7.Name = "TxtParam7"
        Me.TxtParam7.TabIndex = 15
        Me.FraParam2.Controls.Add(Me.TxtParam7)
        Me.LblParam17.Location = New System.Drawing.Point(10, 233)
        Me.LblParam17.Size = New System.Drawing.Size(220, 16)
        Me.LblParam17.Name = "LblParam17"
        Me.LblParam17.TabIndex = 16
        Me.FraParam2.Controls.Add(Me.LblParam17)
        Me.CboParam3.Location = New System.Drawing.Point(236, 230)
        Me.CboParam3.Size = New System.Drawing.Size(200, 21)
        Me.CboParam3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboParam3.Name = "CboParam3"
        Me.CboParam3.TabIndex = 17
        Me.FraParam2.Controls.Add(Me.CboParam3)
        Me.FraMenu6.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu6.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu6.Visible = False
        Me.FraMenu6.Name = "FraMenu6"
        Me.FraMenu6.TabIndex = 7
        Me.Controls.Add(Me.FraMenu6)
        Me.TlbCB.Name = "TlbCB"
        Me.TlbCB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbCB_Button1, Me._TlbCB_Button2, Me._TlbCB_Button3, Me._TlbCB_Button4, Me._TlbCB_Button5, Me._TlbCB_Button6, Me._TlbCB_Button7})
        Me.FraMenu6.Controls.Add(Me.TlbCB)
        Me.LstvCB.Location = New System.Drawing.Point(8, 50)
        Me.LstvCB.Size = New System.Drawing.Size(160, 430)
        Me.LstvCB.View = System.Windows.Forms.View.Details
        Me.LstvCB.FullRowSelect = True
        Me.LstvCB.MultiSelect = False
        Me.LstvCB.HideSelection = False
        Me.LstvCB.Name = "LstvCB"
        Me.LstvCB.TabIndex = 0
        Me.LstvCB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvCB_ColumnHeader_1})
        Me._LstvCB_ColumnHeader_1.Width = 150
        Me.FraMenu6.Controls.Add(Me.LstvCB)
        Me.TbsCB.Location = New System.Drawing.Point(176, 50)
        Me.TbsCB.Size = New System.Drawing.Size(496, 430)
        Me.TbsCB.Name = "TbsCB"
        Me.TbsCB.TabIndex = 1
        Me.FraMenu6.Controls.Add(Me.TbsCB)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TbsCB.TabPages.Add(Me.TabPage5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TbsCB.TabPages.Add(Me.TabPage6)
        Me.FraCB0.Location = New System.Drawing.Point(4, 4)
        Me.FraCB0.Size = New System.Drawing.Size(480, 390)
        Me.FraCB0.Enabled = False
        Me.FraCB0.Name = "FraCB0"
        Me.FraCB0.TabIndex = 0
        Me.TabPage5.Controls.Add(Me.FraCB0)
        Me.LblCB0.Location = New System.Drawing.Point(10, 23)
        Me.LblCB0.Size = New System.Drawing.Size(200, 16)
        Me.LblCB0.Name = "LblCB0"
        Me.LblCB0.TabIndex = 0
        Me.FraCB0.Controls.Add(Me.LblCB0)
        Me.TxtCB0.Location = New System.Drawing.Point(216, 20)
        Me.TxtCB0.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB0.Name = "TxtCB0"
        Me.TxtCB0.TabIndex = 1
        Me.FraCB0.Controls.Add(Me.TxtCB0)
        Me.LblCB1.Location = New System.Drawing.Point(10, 51)
        Me.LblCB1.Size = New System.Drawing.Size(200, 16)
        Me.LblCB1.Name = "LblCB1"
        Me.LblCB1.TabIndex = 2
        Me.FraCB0.Controls.Add(Me.LblCB1)
        Me.TxtCB1.Location = New System.Drawing.Point(216, 48)
        Me.TxtCB1.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB1.Name = "TxtCB1"
        Me.TxtCB1.TabIndex = 3
        Me.FraCB0.Controls.Add(Me.TxtCB1)
        Me.LblCB2.Location = New System.Drawing.Point(10, 79)
        Me.LblCB2.Size = New System.Drawing.Size(200, 16)
        Me.LblCB2.Name = "LblCB2"
        Me.LblCB2.TabIndex = 4
        Me.FraCB0.Controls.Add(Me.LblCB2)
        Me.TxtCB2.Location = New System.Drawing.Point(216, 76)
        Me.TxtCB2.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB2.Name = "TxtCB2"
        Me.TxtCB2.TabIndex = 5
        Me.FraCB0.Controls.Add(Me.TxtCB2)
        Me.LblCB3.Location = New System.Drawing.Point(10, 107)
        Me.LblCB3.Size = New System.Drawing.Size(200, 16)
        Me.LblCB3.Name = "LblCB3"
        Me.LblCB3.TabIndex = 6
        Me.FraCB0.Controls.Add(Me.LblCB3)
        Me.TxtCB3.Location = New System.Drawing.Point(216, 104)
        Me.TxtCB3.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB3.Name = "TxtCB3"
        Me.TxtCB3.TabIndex = 7
        Me.FraCB0.Controls.Add(Me.TxtCB3)
        Me.LblCB4.Location = New System.Drawing.Point(10, 135)
        Me.LblCB4.Size = New System.Drawing.Size(200, 16)
        Me.LblCB4.Name = "LblCB4"
        Me.LblCB4.TabIndex = 8
        Me.FraCB0.Controls.Add(Me.LblCB4)
        Me.TxtCB4.Location = New System.Drawing.Point(216, 132)
        Me.TxtCB4.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB4.Name = "TxtCB4"
        Me.TxtCB4.TabIndex = 9
        Me.FraCB0.Controls.Add(Me.TxtCB4)
        Me.LblCB5.Location = New System.Drawing.Point(10, 163)
        Me.LblCB5.Size = New System.Drawing.Size(200, 16)
        Me.LblCB5.Name = "LblCB5"
        Me.LblCB5.TabIndex = 10
        Me.FraCB0.Controls.Add(Me.LblCB5)
        Me.TxtCB5.Location = New System.Drawing.Point(216, 160)
        Me.TxtCB5.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB5.Name = "TxtCB5"
        Me.TxtCB5.TabIndex = 11
        Me.FraCB0.Controls.Add(Me.TxtCB5)
        Me.LblCB6.Location = New System.Drawing.Point(10, 191)
        Me.LblCB6.Size = New System.Drawing.Size(200, 16)
        Me.LblCB6.Name = "LblCB6"
        Me.LblCB6.TabIndex = 12
        Me.FraCB0.Controls.Add(Me.LblCB6)
        Me.TxtCB6.Location = New System.Drawing.Point(216, 188)
        Me.TxtCB6.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB6.Name = "TxtCB6"
        Me.TxtCB6.TabIndex = 13
        Me.FraCB0.Controls.Add(Me.TxtCB6)
        Me.LblCB7.Location = New System.Drawing.Point(10, 219)
        Me.LblCB7.Size = New System.Drawing.Size(200, 16)
        Me.LblCB7.Name = "LblCB7"
        Me.LblCB7.TabIndex = 14
        Me.FraCB0.Controls.Add(Me.LblCB7)
        Me.TxtCB7.Location = New System.Drawing.Point(216, 216)
        Me.TxtCB7.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB7.Name = "TxtCB7"
        Me.TxtCB7.TabIndex = 15
        Me.FraCB0.Controls.Add(Me.TxtCB7)
        Me.LblCB8.Location = New System.Drawing.Point(10, 247)
        Me.LblCB8.Size = New System.Drawing.Size(200, 16)
        Me.LblCB8.Name = "LblCB8"
        Me.LblCB8.TabIndex = 16
        Me.FraCB0.Controls.Add(Me.LblCB8)
        Me.TxtCB8.Location = New System.Drawing.Point(216, 244)
        Me.TxtCB8.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB8.Name = "TxtCB8"
        Me.TxtCB8.TabIndex = 17
        Me.FraCB0.Controls.Add(Me.TxtCB8)
        Me.LblCB9.Location = New System.Drawing.Point(10, 275)
        Me.LblCB9.Size = New System.Drawing.Size(200, 16)
        Me.LblCB9.Name = "LblCB9"
        Me.LblCB9.TabIndex = 18
        Me.FraCB0.Controls.Add(Me.LblCB9)
        Me.TxtCB9.Location = New System.Drawing.Point(216, 272)
        Me.TxtCB9.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB9.Name = "TxtCB9"
        Me.TxtCB9.TabIndex = 19
        Me.FraCB0.Controls.Add(Me.TxtCB9)
        Me.LblCB10.Location = New System.Drawing.Point(10, 303)
        Me.LblCB10.Size = New System.Drawing.Size(200, 16)
        Me.LblCB10.Name = "LblCB10"
        Me.LblCB10.TabIndex = 20
        Me.FraCB0.Controls.Add(Me.LblCB10)
        Me.CboPapier.Location = New System.Drawing.Point(216, 300)
        Me.CboPapier.Size = New System.Drawing.Size(150, 21)
        Me.CboPapier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPapier.Name = "CboPapier"
        Me.CboPapier.TabIndex = 21
        Me.FraCB0.Controls.Add(Me.CboPapier)
        Me.ImgOrient0.Location = New System.Drawing.Point(10, 330)
        Me.ImgOrient0.Size = New System.Drawing.Size(32, 32)
        Me.ImgOrient0.Name = "ImgOrient0"
        Me.ImgOrient0.TabIndex = 22
        Me.FraCB0.Controls.Add(Me.ImgOrient0)
        Me.RdbOrient0.Location = New System.Drawing.Point(46, 336)
        Me.RdbOrient0.Size = New System.Drawing.Size(160, 20)
        Me.RdbOrient0.Name = "RdbOrient0"
        Me.RdbOrient0.TabIndex = 23
        Me.FraCB0.Controls.Add(Me.RdbOrient0)
        Me.ImgOrient1.Location = New System.Drawing.Point(216, 330)
        Me.ImgOrient1.Size = New System.Drawing.Size(32, 32)
        Me.ImgOrient1.Name = "ImgOrient1"
        Me.ImgOrient1.TabIndex = 24
        Me.FraCB0.Controls.Add(Me.ImgOrient1)
        Me.RdbOrient1.Location = New System.Drawing.Point(252, 336)
        Me.RdbOrient1.Size = New System.Drawing.Size(160, 20)
        Me.RdbOrient1.Name = "RdbOrient1"
        Me.RdbOrient1.TabIndex = 25
        Me.FraCB0.Controls.Add(Me.RdbOrient1)
        Me.FraCB1.Location = New System.Drawing.Point(4, 4)
        Me.FraCB1.Size = New System.Drawing.Size(480, 390)
        Me.FraCB1.Enabled = False
        Me.FraCB1.Name = "FraCB1"
        Me.FraCB1.TabIndex = 0
        Me.TabPage6.Controls.Add(Me.FraCB1)
        Me.LblCB11.Location = New System.Drawing.Point(10, 23)
        Me.LblCB11.Size = New System.Drawing.Size(200, 16)
        Me.LblCB11.Name = "LblCB11"
        Me.LblCB11.TabIndex = 0
        Me.FraCB1.Controls.Add(Me.LblCB11)
        Me.TxtCB10.Location = New System.Drawing.Point(216, 20)
        Me.TxtCB10.Size = New System.Drawing.Size(80, 20)
        Me.TxtCB10.Name = "TxtCB10"
        Me.TxtCB10.TabIndex = 1
        Me.FraCB1.Controls.Add(Me.TxtCB10)
        Me.RdbCodif0.Location = New System.Drawing.Point(10, 50)
        Me.RdbCodif0.Size = New System.Drawing.Size(200, 20)
        Me.RdbCodif0.Name = "RdbCodif0"
        Me.RdbCodif0.TabIndex = 2
        Me.FraCB1.Controls.Add(Me.RdbCodif0)
        Me.RdbCodif1.Location = New System.Drawing.Point(216, 50)
        Me.RdbCodif1.Size = New System.Drawing.Size(200, 20)
        Me.RdbCodif1.Name = "RdbCodif1"
        Me.RdbCodif1.TabIndex = 3
        Me.FraCB1.Controls.Add(Me.RdbCodif1)
        Me.ChkVoir0.Location = New System.Drawing.Point(10, 84)
        Me.ChkVoir0.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir0.Name = "ChkVoir0"
        Me.ChkVoir0.TabIndex = 4
        Me.FraCB1.Controls.Add(Me.ChkVoir0)
        Me.LblPosition0.Location = New System.Drawing.Point(266, 87)
        Me.LblPosition0.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition0.Name = "LblPosition0"
        Me.LblPosition0.TabIndex = 5
        Me.FraCB1.Controls.Add(Me.LblPosition0)
        Me.TxtPosition0.Location = New System.Drawing.Point(390, 84)
        Me.TxtPosition0.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition0.Name = "TxtPosition0"
        Me.TxtPosition0.TabIndex = 6
        Me.FraCB1.Controls.Add(Me.TxtPosition0)
        Me.ChkVoir1.Location = New System.Drawing.Point(10, 112)
        Me.ChkVoir1.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir1.Name = "ChkVoir1"
        Me.ChkVoir1.TabIndex = 7
        Me.FraCB1.Controls.Add(Me.ChkVoir1)
        Me.LblPosition1.Location = New System.Drawing.Point(266, 115)
        Me.LblPosition1.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition1.Name = "LblPosition1"
        Me.LblPosition1.TabIndex = 8
        Me.FraCB1.Controls.Add(Me.LblPosition1)
        Me.TxtPosition1.Location = New System.Drawing.Point(390, 112)
        Me.TxtPosition1.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition1.Name = "TxtPosition1"
        Me.TxtPosition1.TabIndex = 9
        Me.FraCB1.Controls.Add(Me.TxtPosition1)
        Me.ChkVoir2.Location = New System.Drawing.Point(10, 140)
        Me.ChkVoir2.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir2.Name = "ChkVoir2"
        Me.ChkVoir2.TabIndex = 10
        Me.FraCB1.Controls.Add(Me.ChkVoir2)
        Me.LblPosition2.Location = New System.Drawing.Point(266, 143)
        Me.LblPosition2.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition2.Name = "LblPosition2"
        Me.LblPosition2.TabIndex = 11
        Me.FraCB1.Controls.Add(Me.LblPosition2)
        Me.TxtPosition2.Location = New System.Drawing.Point(390, 140)
        Me.TxtPosition2.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition2.Name = "TxtPosition2"
        Me.TxtPosition2.TabIndex = 12
        Me.FraCB1.Controls.Add(Me.TxtPosition2)
        Me.ChkVoir3.Location = New System.Drawing.Point(10, 168)
        Me.ChkVoir3.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir3.Name = "ChkVoir3"
        Me.ChkVoir3.TabIndex = 13
        Me.FraCB1.Controls.Add(Me.ChkVoir3)
        Me.LblPosition3.Location = New System.Drawing.Point(266, 171)
        Me.LblPosition3.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition3.Name = "LblPosition3"
        Me.LblPosition3.TabIndex = 14
        Me.FraCB1.Controls.Add(Me.LblPosition3)
        Me.TxtPosition3.Location = New System.Drawing.Point(390, 168)
        Me.TxtPosition3.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition3.Name = "TxtPosition3"
        Me.TxtPosition3.TabIndex = 15
        Me.FraCB1.Controls.Add(Me.TxtPosition3)
        Me.ChkVoir4.Location = New System.Drawing.Point(10, 196)
        Me.ChkVoir4.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir4.Name = "ChkVoir4"
        Me.ChkVoir4.TabIndex = 16
        Me.FraCB1.Controls.Add(Me.ChkVoir4)
        Me.LblPosition4.Location = New System.Drawing.Point(266, 199)
        Me.LblPosition4.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition4.Name = "LblPosition4"
        Me.LblPosition4.TabIndex = 17
        Me.FraCB1.Controls.Add(Me.LblPosition4)
        Me.TxtPosition4.Location = New System.Drawing.Point(390, 196)
        Me.TxtPosition4.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition4.Name = "TxtPosition4"
        Me.TxtPosition4.TabIndex = 18
        Me.FraCB1.Controls.Add(Me.TxtPosition4)
        Me.ChkVoir5.Location = New System.Drawing.Point(10, 224)
        Me.ChkVoir5.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir5.Name = "ChkVoir5"
        Me.ChkVoir5.TabIndex = 19
        Me.FraCB1.Controls.Add(Me.ChkVoir5)
        Me.LblPosition5.Location = New System.Drawing.Point(266, 227)
        Me.LblPosition5.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition5.Name = "LblPosition5"
        Me.LblPosition5.TabIndex = 20
        Me.FraCB1.Controls.Add(Me.LblPosition5)
        Me.TxtPosition5.Location = New System.Drawing.Point(390, 224)
        Me.TxtPosition5.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition5.Name = "TxtPosition5"
        Me.TxtPosition5.TabIndex = 21
        Me.FraCB1.Controls.Add(Me.TxtPosition5)
        Me.ChkVoir6.Location = New System.Drawing.Point(10, 252)
        Me.ChkVoir6.Size = New System.Drawing.Size(250, 20)
        Me.ChkVoir6.Name = "ChkVoir6"
        Me.ChkVoir6.TabIndex = 22
        Me.FraCB1.Controls.Add(Me.ChkVoir6)
        Me.LblPosition6.Location = New System.Drawing.Point(266, 255)
        Me.LblPosition6.Size = New System.Drawing.Size(120, 16)
        Me.LblPosition6.Name = "LblPosition6"
        Me.LblPosition6.TabIndex = 23
        Me.FraCB1.Controls.Add(Me.LblPosition6)
        Me.TxtPosition6.Location = New System.Drawing.Point(390, 252)
        Me.TxtPosition6.Size = New System.Drawing.Size(40, 20)
        Me.TxtPosition6.Name = "TxtPosition6"
        Me.TxtPosition6.TabIndex = 24
        Me.FraCB1.Controls.Add(Me.TxtPosition6)
        Me.FraMenu7.Location = New System.Drawing.Point(8, 48)
        Me.FraMenu7.Size = New System.Drawing.Size(680, 490)
        Me.FraMenu7.Visible = False
        Me.FraMenu7.Name = "FraMenu7"
        Me.FraMenu7.TabIndex = 8
        Me.Controls.Add(Me.FraMenu7)
        Me.TlbModeles.Name = "TlbModeles"
        Me.TlbModeles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbModeles_Button1, Me._TlbModeles_Button2, Me._TlbModeles_Button3, Me._TlbModeles_Button4, Me._TlbModeles_Button5})
        Me.FraMenu7.Controls.Add(Me.TlbModeles)
        Me.TrvModImp.Location = New System.Drawing.Point(8, 50)
        Me.TrvModImp.Size = New System.Drawing.Size(300, 430)
        Me.TrvModImp.HideSelection = False
        Me.TrvModImp.Name = "TrvModImp"
        Me.TrvModImp.TabIndex = 0
        Me.FraMenu7.Controls.Add(Me.TrvModImp)
        Me.FraModImp.Location = New System.Drawing.Point(316, 50)
        Me.FraModImp.Size = New System.Drawing.Size(356, 150)
        Me.FraModImp.Enabled = False
        Me.FraModImp.Name = "FraModImp"
        Me.FraModImp.TabIndex = 1
        Me.FraMenu7.Controls.Add(Me.FraModImp)
        Me.LblModImp0.Location = New System.Drawing.Point(10, 23)
        Me.LblModImp0.Size = New System.Drawing.Size(100, 16)
        Me.LblModImp0.Name = "LblModImp0"
        Me.LblModImp0.TabIndex = 0
        Me.FraModImp.Controls.Add(Me.LblModImp0)
        Me.TxtModImp0.Location = New System.Drawing.Point(116, 20)
        Me.TxtModImp0.Size = New System.Drawing.Size(230, 20)
        Me.TxtModImp0.Name = "TxtModImp0"
        Me.TxtModImp0.TabIndex = 1
        Me.FraModImp.Controls.Add(Me.TxtModImp0)
        Me.LblModImp1.Location = New System.Drawing.Point(10, 51)
        Me.LblModImp1.Size = New System.Drawing.Size(100, 16)
        Me.LblModImp1.Name = "LblModImp1"
        Me.LblModImp1.TabIndex = 2
        Me.FraModImp.Controls.Add(Me.LblModImp1)
        Me.TxtModImp1.Location = New System.Drawing.Point(116, 48)
        Me.TxtModImp1.Size = New System.Drawing.Size(200, 20)
        Me.TxtModImp1.Name = "TxtModImp1"
        Me.TxtModImp1.TabIndex = 3
        Me.FraModImp.Controls.Add(Me.TxtModImp1)
        Me.CmdModImp.Location = New System.Drawing.Point(316, 47)
        Me.CmdModImp.Size = New System.Drawing.Size(30, 22)
        Me.CmdModImp.Text = "..."
        Me.CmdModImp.Name = "CmdModImp"
        Me.CmdModImp.TabIndex = 4
        Me.FraModImp.Controls.Add(Me.CmdModImp)
        Me.RdbModImp0.Location = New System.Drawing.Point(10, 80)
        Me.RdbModImp0.Size = New System.Drawing.Size(330, 20)
        Me.RdbModImp0.Name = "RdbModImp0"
        Me.RdbModImp0.TabIndex = 5
        Me.FraModImp.Controls.Add(Me.RdbModImp0)
        Me.RdbModImp1.Location = New System.Drawing.Point(10, 104)
        Me.RdbModImp1.Size = New System.Drawing.Size(330, 20)
        Me.RdbModImp1.Name = "RdbModImp1"
        Me.RdbModImp1.TabIndex = 6
        Me.FraModImp.Controls.Add(Me.RdbModImp1)
        Me._TlbPrincipale_Button1.Name = "_TlbPrincipale_Button1"
        Me._TlbPrincipale_Button4.Name = "_TlbPrincipale_Button4"
        Me._TlbPrincipale_Button5.Name = "_TlbPrincipale_Button5"
        Me._TlbPrincipale_Button6.Name = "_TlbPrincipale_Button6"
        Me._TlbPrincipale_Button7.Name = "_TlbPrincipale_Button7"
        Me._TlbPrincipale_Button8.Name = "_TlbPrincipale_Button8"
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me._TlbPrincipale_Button10.Name = "_TlbPrincipale_Button10"
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me._TlbPrincipale_Button12.Name = "_TlbPrincipale_Button12"
        Me._TlbUtil_Button1.Name = "_TlbUtil_Button1"
        Me._TlbUtil_Button2.Name = "_TlbUtil_Button2"
        Me._TlbUtil_Button3.Name = "_TlbUtil_Button3"
        Me._TlbUtil_Button4.Name = "_TlbUtil_Button4"
        Me._TlbUtil_Button5.Name = "_TlbUtil_Button5"
        Me._TlbCB_Button1.Name = "_TlbCB_Button1"
        Me._TlbCB_Button2.Name = "_TlbCB_Button2"
        Me._TlbCB_Button3.Name = "_TlbCB_Button3"
        Me._TlbCB_Button4.Name = "_TlbCB_Button4"
        Me._TlbCB_Button5.Name = "_TlbCB_Button5"
        Me._TlbCB_Button6.Name = "_TlbCB_Button6"
        Me._TlbCB_Button7.Name = "_TlbCB_Button7"
        Me._TlbModeles_Button1.Name = "_TlbModeles_Button1"
        Me._TlbModeles_Button2.Name = "_TlbModeles_Button2"
        Me._TlbModeles_Button3.Name = "_TlbModeles_Button3"
        Me._TlbModeles_Button4.Name = "_TlbModeles_Button4"
        Me._TlbModeles_Button5.Name = "_TlbModeles_Button5"
        Me.ImlModImp.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImlModImp.ImageSize = New System.Drawing.Size(16, 16)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 546)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmAdmin_AdStocks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraModImp.ResumeLayout(False)
        Me.FraModImp.PerformLayout()
        Me.TlbModeles.ResumeLayout(False)
        Me.TlbModeles.PerformLayout()
        Me.FraMenu7.ResumeLayout(False)
        Me.FraMenu7.PerformLayout()
        Me.FraCB1.ResumeLayout(False)
        Me.FraCB1.PerformLayout()
        Me.FraCB0.ResumeLayout(False)
        Me.FraCB0.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TbsCB.ResumeLayout(False)
        Me.TbsCB.PerformLayout()
        Me.TlbCB.ResumeLayout(False)
        Me.TlbCB.PerformLayout()
        Me.FraMenu6.ResumeLayout(False)
        Me.FraMenu6.PerformLayout()
        Me.FraParam2.ResumeLayout(False)
        Me.FraParam2.PerformLayout()
        Me.FraParam1.ResumeLayout(False)
        Me.FraParam1.PerformLayout()
        Me.FraParam0.ResumeLayout(False)
        Me.FraParam0.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TbsParam.ResumeLayout(False)
        Me.TbsParam.PerformLayout()
        Me.FraMenu5.ResumeLayout(False)
        Me.FraMenu5.PerformLayout()
        Me.FraDroitsUtil.ResumeLayout(False)
        Me.FraDroitsUtil.PerformLayout()
        Me.FraUtil.ResumeLayout(False)
        Me.FraUtil.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TbsUtil.ResumeLayout(False)
        Me.TbsUtil.PerformLayout()
        Me.TlbUtil.ResumeLayout(False)
        Me.TlbUtil.PerformLayout()
        Me.FraMenu4.ResumeLayout(False)
        Me.FraMenu4.PerformLayout()
        Me.FraMethMess1.ResumeLayout(False)
        Me.FraMethMess1.PerformLayout()
        Me.FraMethMess0.ResumeLayout(False)
        Me.FraMethMess0.PerformLayout()
        Me.FraMenu3.ResumeLayout(False)
        Me.FraMenu3.PerformLayout()
        Me.FraMenu2.ResumeLayout(False)
        Me.FraMenu2.PerformLayout()
        Me.FraMenu0.ResumeLayout(False)
        Me.FraMenu0.PerformLayout()
        Me.TlbPrincipale.ResumeLayout(False)
        Me.TlbPrincipale.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Public WithEvents TxtVocab16 As TextBox
    Public WithEvents TxtVocab15 As TextBox
    Public WithEvents TxtVocab14 As TextBox
    Public WithEvents TxtVocab13 As TextBox
    Public WithEvents TxtVocab12 As TextBox
    Public WithEvents TxtVocab11 As TextBox
    Public WithEvents TxtVocab10 As TextBox
    Public WithEvents TxtVocab9 As TextBox
    Public WithEvents TxtVocab8 As TextBox
    Public WithEvents TxtVocab7 As TextBox
    Public WithEvents TxtVocab6 As TextBox
    Public WithEvents TxtVocab5 As TextBox
    Public WithEvents TxtVocab4 As TextBox
    Public WithEvents TxtVocab3 As TextBox
    Public WithEvents TxtVocab2 As TextBox
    Public WithEvents TxtVocab1 As TextBox
    Public WithEvents TxtVocab0 As TextBox
    Public WithEvents LblVocab16 As Label
    Public WithEvents LblVocab15 As Label
    Public WithEvents LblVocab14 As Label
    Public WithEvents LblVocab13 As Label
    Public WithEvents LblVocab12 As Label
    Public WithEvents LblVocab11 As Label
    Public WithEvents LblVocab10 As Label
    Public WithEvents LblVocab9 As Label
    Public WithEvents LblVocab8 As Label
    Public WithEvents LblVocab7 As Label
    Public WithEvents LblVocab6 As Label
    Public WithEvents LblVocab5 As Label
    Public WithEvents LblVocab4 As Label
    Public WithEvents LblVocab3 As Label
    Public WithEvents LblVocab2 As Label
    Public WithEvents LblVocab1 As Label
    Public WithEvents LblVocab0 As Label
    Public WithEvents FraParam0 As GroupBox
    Public WithEvents ChkParam0 As CheckBox
    Public WithEvents TxtParam1 As TextBox
    Public WithEvents TxtParam13 As TextBox
    Public WithEvents TxtParam12 As TextBox
    Public WithEvents ChkParam2 As CheckBox
    Public WithEvents LblParam1 As Label
    Public WithEvents LblParam13 As Label
    Public WithEvents LblParam12 As Label
    Public WithEvents FraParam1 As GroupBox
    Public WithEvents CboParam3 As ComboBox
    Public WithEvents TxtParam7 As TextBox
    Public WithEvents TxtParam6 As TextBox
    Public WithEvents TxtParam5 As TextBox
    Public WithEvents TxtParam4 As TextBox
    Public WithEvents CboParam2 As ComboBox
    Public WithEvents CboParam1 As ComboBox
    Public WithEvents CboParam0 As ComboBox
    Public WithEvents TxtParam3 As TextBox
    Public WithEvents LblParam17 As Label
    Public WithEvents LblParam16 As Label
    Public WithEvents LblParam15 As Label
    Public WithEvents LblParam14 As Label
    Public WithEvents LblParam7 As Label
    Public WithEvents LblParam6 As Label
    Public WithEvents LblParam5 As Label
    Public WithEvents LblParam4 As Label
    Public WithEvents LblParam3 As Label
    Public WithEvents FraParam2 As GroupBox
    Public WithEvents FraMenu5 As GroupBox
    Public WithEvents _TlbUtil_Button1 As ToolStripButton
    Public WithEvents _TlbUtil_Button2 As ToolStripSeparator
    Public WithEvents _TlbUtil_Button3 As ToolStripButton
    Public WithEvents _TlbUtil_Button4 As ToolStripSeparator
    Public WithEvents _TlbUtil_Button5 As ToolStripButton
    Public WithEvents TlbUtil As ToolStrip
    Public WithEvents _LstvUtil_ColumnHeader_1 As ColumnHeader
    Public WithEvents _LstvUtil_ColumnHeader_2 As ColumnHeader
    Public WithEvents LstvUtil As ListView
End Class
