' Stand-in for AxMSComCtl2.AxAnimation, the Windows Forms wrapper of the Animation ActiveX control
' of the Microsoft Windows Common Controls-2 (MSCOMCT2.OCX), a player of silent AVI clips. There is
' no COM and no video renderer here, so this is a blank control: Open fails on a missing file, as
' the original does, and otherwise keeps the file without playing it.
Imports System.ComponentModel

Namespace AxMSComCtl2

    Public Class AxAnimation
        Inherits Control
        Implements ISupportInitialize

        Private clip As String

        Public Property OcxState As AxHost.State

        Public Property AutoPlay As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Open(ByVal bstrFilename As String)
            If Not System.IO.File.Exists(bstrFilename) Then Throw New System.IO.FileNotFoundException("The animation file cannot be opened.", bstrFilename)
            clip = bstrFilename
        End Sub

    End Class

End Namespace
