' Form whose load handler centers it and auto-plays an AVI clip, reporting any exception instead
' of letting it escape.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class Waiting
	Inherits System.Windows.Forms.Form

    Private Sub Waiting_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
			CenterForm(Me)

            ' Set before Open so playback begins once the file loads.
            Animation1.AutoPlay = True
            Animation1.Open(AppPath$ & "\search.avi")
		Catch ex As Exception
			Call report_error("Waiting.Waiting_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
