<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmEditionLigne
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public strInterv As String
    Public strBS As String
    Private components As System.ComponentModel.IContainer
    Friend WithEvents C1Cbo_BS As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Dem As C1.Win.C1List.C1Combo
#End Region
End Class
