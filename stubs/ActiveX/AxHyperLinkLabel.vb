' Stand-in for AxavHyperLink.AxHyperLinkLabel, the Windows Forms wrapper of the hyperlink-label
' ActiveX control whose type library is avHyperLink. There is no COM here and Mono's AxHost
' makes no window on Linux, so this is the Windows Forms LinkLabel under the same name.
Imports System.ComponentModel

Namespace AxavHyperLink

    Public Class AxHyperLinkLabel
        Inherits LinkLabel
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
