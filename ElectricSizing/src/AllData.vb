' Part of a Windows form that shows peak and RMS watts and a LubInt value in labels, and records
' sizing results. Collectit_Click appends one record built from ER, SelectedEl and the form's
' Load_Renamed and Forces text to a file in the user's application-data folder. The form's
' KeyPress handler drops double-quote keystrokes, and both routines pass exceptions to
' report_error instead of throwing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class AllData
    Inherits System.Windows.Forms.Form

    Public WithEvents picHeader As System.Windows.Forms.PictureBox
    Public WithEvents _Line1_1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents WattsPeaklbl As System.Windows.Forms.Label
    Public WithEvents WattsPeakUnit As System.Windows.Forms.Label
    Public WithEvents WattsPeak As System.Windows.Forms.Label
    Public WithEvents WattsRMSlbl As System.Windows.Forms.Label
    Public WithEvents WattsRMSUnit As System.Windows.Forms.Label
    Public WithEvents WattsRMS As System.Windows.Forms.Label
    Public WithEvents LubIntUnit As System.Windows.Forms.Label
    Public WithEvents LubInt As System.Windows.Forms.Label
    Public WithEvents LubIntlbl As System.Windows.Forms.Label

    Private Sub Collectit_Click()
        Dim OutFile As Short
        Try
            ' FreeFile returns the next unused file number, so this handle does not clash with
            ' other files the program has open.
            OutFile = FreeFile()
            ' Append mode adds to an existing file or creates a new one. If the Fenlenex folder is
            ' missing, the open throws and the error is reported.
            FileOpen(OutFile, (Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenlenex\dataC.Txt"), OpenMode.Append)
            ' WriteLine puts commas between fields, wraps strings in double quotes and ends the
            ' line, so each click adds one record; only element 0 of each SelectedEl array is
            ' saved.
            WriteLine(OutFile, ER.Configurator, ER.MaxVel, SelectedEl.Reduction, SelectedEl.MaxThrust(0), SelectedEl.MaxSpeed(0), SelectedEl.MaxTorque(0), SelectedEl.TorqueRMS, Load_Renamed.Text, Forces.Text)
            FileClose(OutFile)
        Catch ex As Exception
            report_error("AllData.Collectit_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub AllData_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
            ' Character code 34 is the double quote, which is the same character WriteLine wraps
            ' around string fields.
            If KeyAscii = 34 Then
                KeyAscii = 0
            End If
            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then
                ' Marking the event handled with a zero character stops the keystroke from
                ' reaching the control, so no quote gets typed.
                eventArgs.Handled = True
            End If
        Catch ex As Exception
            report_error("AllData.AllData_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
