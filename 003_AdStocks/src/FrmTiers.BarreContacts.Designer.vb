Partial Class FrmTiers
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents _TlbContacts_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbContacts_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbContacts_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbContacts_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbContacts As System.Windows.Forms.ToolStrip
#End Region
End Class
