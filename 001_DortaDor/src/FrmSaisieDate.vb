' Dialog with two date pickers for a start and end and one time picker. Loading applies the
' caption and formats held in shared variables, and the buttons record the choice in ValidDialogue
' while ending the modal loop. CL_AdStocksDate sets which pickers are visible before showing it.
Option Strict On
Option Explicit On
Friend Class FrmSaisieDate
    Private Sub FrmSaisieDate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = CaptionFenetre
        'on charge les images
        cmdVA.Image = My.Resources.ico2.ToBitmap
        cmdVA.Cursor = System.Windows.Forms.Cursors.Hand
        CmdAN.Image = My.Resources.ico3.ToBitmap
        CmdAN.Cursor = System.Windows.Forms.Cursors.Hand
        'on fixe les formats
        DateTimePicker1.CustomFormat = FormatDesDates : DateTimePicker2.CustomFormat = FormatDesDates
        DateTimePicker3.CustomFormat = FormatDesHeures
        DateTimePicker1.Cursor = System.Windows.Forms.Cursors.Hand : DateTimePicker2.Cursor = System.Windows.Forms.Cursors.Hand
        DateTimePicker3.Cursor = System.Windows.Forms.Cursors.Hand
        ' The Custom format is needed for the CustomFormat strings set above to take effect.
        DateTimePicker1.Format = DateTimePickerFormat.Custom : DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker3.Format = DateTimePickerFormat.Custom
    End Sub

    Private Sub cmdVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVA.Click
        ' Only in range mode, where the second picker is visible: an end before the start is
        ' raised to it, so a start on the 10th and an end on the 5th give an end on the 10th.
        If DateTimePicker2.Visible Then
            If DateTimePicker2.Value < DateTimePicker1.Value Then DateTimePicker2.Value = DateTimePicker1.Value
        End If
        ' DialogResult ends the dialog without closing the form, so the caller can still read the
        ' pickers. The caller closes it afterwards.
        ValidDialogue = ValeurVrai : Me.DialogResult = DialogResult.OK
    End Sub
    Private Sub CmdAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAN.Click
        ValidDialogue = ValeurFaux : Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
