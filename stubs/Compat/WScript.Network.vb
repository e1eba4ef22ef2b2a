' Stand-in for the Windows Script Host network object (ProgID "WScript.Network") that PDFOptions creates late-bound
' with CreateObject to set the default printer back. Printers are devices that are not here: it only keeps the
' name. Mono's CreateObject finds a class by its ProgId attribute (or full name) in the caller's assembly and in
' the .dll/.exe files beside the program, which is where this assembly is copied.
Imports System.Runtime.InteropServices

Namespace WScript

    <ProgId("WScript.Network")>
    Public Class Network

        ''' <summary>The printer last made the default in this process.</summary>
        Public Shared Property DefaultPrinter As String = ""

        Public Sub SetDefaultPrinter(ByVal Name As String)
            DefaultPrinter = Name
        End Sub

    End Class

End Namespace
