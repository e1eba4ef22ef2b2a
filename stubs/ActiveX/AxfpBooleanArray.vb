' Stand-in for AxfpBooleanArray.AxfpBooleanArray, the control array the Visual Basic upgrade made
' over the fpBoolean check boxes of the EditLib ActiveX controls (EditLib). The forms hold their
' elements as plain CheckBoxes and only create and initialise the array, so this is an empty
' component that joins its container.
Imports System.ComponentModel

Namespace AxfpBooleanArray

    Public Class AxfpBooleanArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
