' Stand-in for AxMSComctlLib.AxSlider, the Windows Forms wrapper of the Slider ActiveX control of
' the Microsoft Windows Common Controls (MSCOMCTL.OCX). There is no COM here and Mono's AxHost
' makes no window on Linux, so this is the Windows Forms TrackBar under the same name, with the
' slider's Min and Max.
Namespace AxMSComctlLib

    Public Class AxSlider
        Inherits TrackBar

        Public Property OcxState As AxHost.State

        Public Property Min As Integer
            Get
                Return Minimum
            End Get
            Set(ByVal value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property Max As Integer
            Get
                Return Maximum
            End Get
            Set(ByVal value As Integer)
                Maximum = value
            End Set
        End Property

    End Class

End Namespace
