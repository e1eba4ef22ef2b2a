' Stand-in for AxThreed.AxSSRibbon, the Windows Forms wrapper of the SSRibbon ActiveX control of
' the Sheridan 3D controls (THREED32.OCX): a picture button that stays pressed. There is no COM
' here and Mono's AxHost makes no window on Linux, so this is a CheckBox drawn as a button. Value is
' whether it is pressed; a click flips it. ClickEvent is raised whenever Value changes, by a click or
' by code. As in the original's default group, pressing a ribbon releases the other ribbons of the
' same container (without their ClickEvent), and a pressed ribbon can be clicked up again. The
' pictures lived in the designer's OcxState, which cannot be read here, so a ribbon with no text
' shows its name, and a pressed ribbon is tinted.
Imports System.ComponentModel

Namespace AxThreed

    Public Class ISSRICtrlEvents_ClickEvent
    End Class

    Public Class AxSSRibbon
        Inherits CheckBox
        Implements ISupportInitialize

        Private releasing As Boolean

        Public Event ClickEvent(ByVal sender As Object, ByVal e As ISSRICtrlEvents_ClickEvent)

        Public Sub New()
            Appearance = Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property OcxState As AxHost.State

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal value As Boolean)
                Checked = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Text = "" Then Text = Name.Trim("_"c).Replace("_"c, " "c)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            BackColor = If(Checked, Color.LightSteelBlue, Color.Empty)
            If releasing Then Return
            If Checked AndAlso Parent IsNot Nothing Then
                For Each other As Control In Parent.Controls
                    Dim ribbon As AxSSRibbon = TryCast(other, AxSSRibbon)
                    If ribbon IsNot Nothing AndAlso ribbon IsNot Me AndAlso ribbon.Checked Then
                        ribbon.releasing = True
                        ribbon.Checked = False
                        ribbon.releasing = False
                    End If
                Next
            End If
            RaiseEvent ClickEvent(Me, New ISSRICtrlEvents_ClickEvent())
        End Sub

    End Class

End Namespace
