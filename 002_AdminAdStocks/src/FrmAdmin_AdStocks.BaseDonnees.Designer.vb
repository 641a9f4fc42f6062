Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    Public WithEvents lblbdd3 As System.Windows.Forms.Label
    Public WithEvents lblbdd2 As System.Windows.Forms.Label
    Public WithEvents lblbdd1 As System.Windows.Forms.Label
    Public WithEvents lblbdd0 As System.Windows.Forms.Label
    Public WithEvents FraMenu0 As System.Windows.Forms.GroupBox
#End Region
End Class
