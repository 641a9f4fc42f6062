Partial Class FrmPieces
    Inherits System.Windows.Forms.Form

    Public WithEvents sepTlbPieces2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents sepTlbPieces4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents sepTlbPieces6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents sepTlbPieces8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents sepTlbPieces10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents sepTlbPieces12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPieces_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
End Class
