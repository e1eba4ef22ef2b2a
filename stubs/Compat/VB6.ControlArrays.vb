' Stand-in for the control arrays of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6):
' LabelArray, RadioButtonArray, CheckBoxArray and ComboBoxArray as the designers build them (New(components),
' SetIndex) and the forms use them (default Item(index), GetIndex, the array-level CheckedChanged and SelectedIndexChanged).
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Holds the controls of one array by their index. The controls themselves stay where the designer put them.
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly byIndex As New Dictionary(Of Short, T)
        Private ReadOnly indexOf As New Dictionary(Of T, Short)

        Protected Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            If indexOf.ContainsKey(o) Then byIndex.Remove(indexOf(o))
            byIndex(Index) = o
            If Not indexOf.ContainsKey(o) Then HookUpControl(o)
            indexOf(o) = Index
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Return indexOf(o)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return byIndex(Index)
            End Get
        End Property

        ''' <summary>Called once for each control that joins the array, so an array can pass its events on.</summary>
        Protected Overridable Sub HookUpControl(ByVal o As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)

        ''' <summary>Raised when any box of the array changes SelectedIndex; the sender is that box.</summary>
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpControl(ByVal o As ComboBox)
            AddHandler o.SelectedIndexChanged, AddressOf ElementSelectedIndexChanged
        End Sub

        Private Sub ElementSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)

        ''' <summary>Raised when any button of the array changes Checked; the sender is that button.</summary>
        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpControl(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, AddressOf ElementCheckedChanged
        End Sub

        Private Sub ElementCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

    End Class

End Namespace
