' Stand-in for AxSSRibbonArray.AxSSRibbonArray, the control array the Visual Basic upgrade made over
' SSRibbon controls (see AxSSRibbon.vb). The forms only create it and give each element its index.
Imports System.ComponentModel

Namespace AxSSRibbonArray

    Public Class AxSSRibbonArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly elements As New Dictionary(Of Short, AxThreed.AxSSRibbon)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub SetIndex(ByVal o As AxThreed.AxSSRibbon, ByVal index As Short)
            elements(index) = o
        End Sub

    End Class

End Namespace
