Partial Class FrmEnteteCde
  Inherits System.Windows.Forms.Form

  Public WithEvents TxtCde1 As System.Windows.Forms.TextBox
  Public WithEvents TxtCde0 As System.Windows.Forms.TextBox
  Public WithEvents CmdVA1 As System.Windows.Forms.Button
  Public WithEvents CmdVA0 As System.Windows.Forms.Button
  Public WithEvents LblCde24 As System.Windows.Forms.Label
  Public WithEvents LblCde23 As System.Windows.Forms.Label
  Public WithEvents LblCde22 As System.Windows.Forms.Label
  Public WithEvents LblCde21 As System.Windows.Forms.Label
  Public WithEvents LblCde20 As System.Windows.Forms.Label
  Public WithEvents LblCde19 As System.Windows.Forms.Label
  Public WithEvents LblCde18 As System.Windows.Forms.Label
  Public WithEvents LblCde17 As System.Windows.Forms.Label
  Public WithEvents LblCde16 As System.Windows.Forms.Label
  Public WithEvents LblCde15 As System.Windows.Forms.Label
  Public WithEvents LblCde14 As System.Windows.Forms.Label
  Public WithEvents LblCde13 As System.Windows.Forms.Label
  Public WithEvents LblCde12 As System.Windows.Forms.Label
  Public WithEvents LblCde11 As System.Windows.Forms.Label
  Public WithEvents LblCde10 As System.Windows.Forms.Label
  Public WithEvents LblCde9 As System.Windows.Forms.Label
  Public WithEvents LblCde8 As System.Windows.Forms.Label
  Public WithEvents LblCde6 As System.Windows.Forms.Label
  Public WithEvents LblCde5 As System.Windows.Forms.Label
  Public WithEvents LblCde4 As System.Windows.Forms.Label
  Public WithEvents LblCde3 As System.Windows.Forms.Label
  Public WithEvents LblCde2 As System.Windows.Forms.Label
  Public WithEvents LblCde1 As System.Windows.Forms.Label
  Public WithEvents LblCde0 As System.Windows.Forms.Label
End Class
