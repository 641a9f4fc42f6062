Partial Class FrmChoixGrille
	Inherits System.Windows.Forms.Form

    Friend WithEvents C1Cbo_Metiers As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGFoConnus As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGFourni As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPGene As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPG1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPDAM As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPG0 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPDS As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGEquip As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPiEquip As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FraCherchePiece As System.Windows.Forms.GroupBox
    Public WithEvents LblPiece As System.Windows.Forms.Label
    Public WithEvents CmdPiece As System.Windows.Forms.Button
    Public WithEvents TxtPieceCh As System.Windows.Forms.TextBox
End Class
