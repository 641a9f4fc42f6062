' Lets a caller read one date, optionally with a time, or a date range through the FrmSaisieDate
' dialog. The write-only properties only store the caption and formats in shared variables that
' the form reads when it loads, so set them before calling LireDate or LirePlage. Date1, Date2 and
' Heure change only when the shared ValidDialogue flag reports confirmation.
Option Explicit On

<System.Runtime.InteropServices.ProgId("CL_AdStocksDate_NET.CL_AdStocksDate")> Public Class CL_AdStocksDate
    ''' <summary>
    ''' Backing fields keep the last confirmed values and serve as starting values when the caller
    ''' passes a string that is not a date.
    ''' </summary>
    Dim vdDate1 As Date, vdDate2 As Date, vdHeure As Date

    Public Property Date1() As Date
        Get
            Date1 = vdDate1
        End Get
        Set(Value As Date)
            vdDate1 = Value
        End Set
    End Property

    Public Property Date2() As Date
        Get
            Date2 = vdDate2
        End Get
        Set(Value As Date)
            vdDate2 = Value
        End Set
    End Property

    Public Property Heure() As Date
        Get
            Heure = vdHeure
        End Get
        Set(Value As Date)
            vdHeure = Value
        End Set
    End Property

    Public WriteOnly Property Caption() As String
        Set(Value As String)
            CaptionFenetre = Value
        End Set
    End Property

    Public WriteOnly Property AffichageDesDates() As String
        Set(Value As String)
            FormatDesDates = Value
        End Set
    End Property

    Public WriteOnly Property AffichageDesHeures() As String
        Set(Value As String)
            FormatDesHeures = Value
        End Set
    End Property

    Public Function LireDate(ByVal TypeLecture As Int16, ByVal vPremDate As String) As Boolean
        'TypeLecture = 0 on lit la date + l'heure
        'TypeLecture = 1 on lit que la date
        Dim FrmDate As New FrmSaisieDate, vTemp As Date
        On Error Resume Next
        ' An argument that IsDate rejects falls back to the last stored Date1 rather than raising
        ' an error.
        If IsDate(vPremDate) Then
            vTemp = vPremDate
        Else
            vTemp = vdDate1
        End If
        ' Single-date layout: the second picker and its separator are hidden, and the buttons and
        ' form width are pulled in to fit.
        FrmDate.DateTimePicker2.Visible = False
        FrmDate.LblBarre.Visible = False
        FrmDate.cmdVA.Left = 80 : FrmDate.CmdAN.Left = 140 : FrmDate.Width = 214
        FrmDate.DateTimePicker1.Value = vTemp
        ' In a single-line If every colon-separated statement depends on the test, so the time
        ' picker is shown only for TypeLecture 0, and any other value, not just 1, reads the date
        ' alone.
        If TypeLecture = 0 Then FrmDate.DateTimePicker3.Visible = ValeurVrai : FrmDate.DateTimePicker3.CustomFormat = FormatDesHeures : FrmDate.DateTimePicker3.Value = vTemp
        FrmDate.ShowDialog()
        If ValidDialogue Then
            vdDate1 = FrmDate.DateTimePicker1.Value
            If TypeLecture = 0 Then vdHeure = FrmDate.DateTimePicker3.Value
            LireDate = ValeurVrai
        Else
            LireDate = ValeurFaux
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released
        ' explicitly.
        FrmDate.Close()
        FrmDate.Dispose()
    End Function

    Public Function LirePlage(ByVal vPremDate As String, ByVal vDeuxDate As String) As Boolean
        Dim FrmDate As New FrmSaisieDate, vTemp As Date
        ' As in LireDate, a value a picker refuses leaves that picker unchanged.
        On Error Resume Next
        If IsDate(vPremDate) Then
            vTemp = vPremDate
        Else
            vTemp = vdDate1
        End If
        FrmDate.DateTimePicker1.Value = vTemp
        If IsDate(vDeuxDate) Then
            vTemp = vDeuxDate
        Else
            vTemp = vdDate2
        End If
        FrmDate.DateTimePicker2.Value = vTemp
        FrmDate.ShowDialog()
        If ValidDialogue Then
            vdDate1 = FrmDate.DateTimePicker1.Value
            vdDate2 = FrmDate.DateTimePicker2.Value
            LirePlage = ValeurVrai
        Else
            LirePlage = ValeurFaux
        End If
        FrmDate.Close()
        FrmDate.Dispose()
    End Function

End Class
