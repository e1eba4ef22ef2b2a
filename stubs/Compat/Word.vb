' Stand-in for Microsoft Word's interop library (Microsoft.Office.Interop.Word), only what PDFOptions uses. Word is a
' host program that cannot be had here: this plain stand-in writes an empty file for a saved document, so it exists on
' disk to be opened again, takes pictures without keeping them, and prints nothing.
Imports System.IO

Namespace Microsoft.Office.Interop.Word

    Public Enum WdCollapseDirection
        wdCollapseEnd
    End Enum

    Public Enum WdOpenFormat
        wdOpenFormatAuto
    End Enum

    Public Enum WdPrintOutRange
        wdPrintAllDocument
    End Enum

    Public Enum WdPrintOutItem
        wdPrintDocumentContent
    End Enum

    Public Class ApplicationClass

        Private ReadOnly docs As New Documents(Me)

        Public Property Visible As Boolean
        Public Property ActivePrinter As String = ""
        Friend Property Active As Document

        Public ReadOnly Property Version As String
            Get
                ' The version is fixed at "12.0" in this stub, while Word reports the version of
                ' the program installed.
                Return "12.0"
            End Get
        End Property

        Public ReadOnly Property Documents As Documents
            Get
                Return docs
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                Return Active
            End Get
        End Property

        Public Sub Quit(Optional ByRef SaveChanges As Object = Nothing)
            ' This stub only forgets the active document and the object can still be used, while
            ' Word ends the application itself.
            Active = Nothing
        End Sub

    End Class

    Public Class Documents

        Private ReadOnly app As ApplicationClass

        Friend Sub New(ByVal app As ApplicationClass)
            Me.app = app
        End Sub

        ''' <summary>The active document is the only one kept open.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return If(app.Active Is Nothing, 0, 1)
            End Get
        End Property

        Public Function Add(Optional ByRef Template As Object = Nothing, Optional ByRef Arg2 As Object = Nothing, Optional ByRef Arg3 As Object = Nothing, Optional ByRef Visible As Object = Nothing) As Document
            ' Add and Open replace the active document, so Count is never above 1, unlike Word,
            ' which keeps every opened document in its collection.
            app.Active = New Document("")
            Return app.Active
        End Function

        Public Function Open(ByRef FileName As Object, Optional ByRef Arg2 As Object = Nothing, Optional ByRef [ReadOnly] As Object = Nothing,
                             Optional ByRef AddToRecentFiles As Object = Nothing, Optional ByRef Arg5 As Object = Nothing, Optional ByRef Arg6 As Object = Nothing,
                             Optional ByRef Arg7 As Object = Nothing, Optional ByRef Arg8 As Object = Nothing, Optional ByRef Arg9 As Object = Nothing,
                             Optional ByRef Format As Object = Nothing, Optional ByRef Arg11 As Object = Nothing, Optional ByRef Visible As Object = Nothing,
                             Optional ByRef Arg13 As Object = Nothing, Optional ByRef Arg14 As Object = Nothing, Optional ByRef Arg15 As Object = Nothing,
                             Optional ByRef Arg16 As Object = Nothing) As Document
            Dim name As String = Path.GetFullPath(CStr(FileName))
            If Not File.Exists(name) Then Throw New FileNotFoundException("The document does not exist.", name)
            app.Active = New Document(name)
            Return app.Active
        End Function

    End Class

    Public Class Document

        Private fullName As String

        Friend Sub New(ByVal fullName As String)
            Me.fullName = fullName
        End Sub

        Public ReadOnly Property Content As Range
            Get
                Return New Range
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window
            End Get
        End Property

        Public Sub Activate()
        End Sub

        Public Sub Save()
            If fullName = "" Then Throw New InvalidOperationException("The document has no file name yet.")
            ' This stub always writes an empty file, while Word saves the document's content.
            File.WriteAllBytes(fullName, New Byte() {})
        End Sub

        Public Sub SaveAs(Optional ByRef FileName As Object = Nothing, Optional ByRef Arg2 As Object = Nothing, Optional ByRef Arg3 As Object = Nothing,
                          Optional ByRef Arg4 As Object = Nothing, Optional ByRef Arg5 As Object = Nothing, Optional ByRef Arg6 As Object = Nothing,
                          Optional ByRef Arg7 As Object = Nothing, Optional ByRef Arg8 As Object = Nothing, Optional ByRef Arg9 As Object = Nothing,
                          Optional ByRef Arg10 As Object = Nothing, Optional ByRef Arg11 As Object = Nothing, Optional ByRef Arg12 As Object = Nothing,
                          Optional ByRef Arg13 As Object = Nothing, Optional ByRef Arg14 As Object = Nothing, Optional ByRef Arg15 As Object = Nothing,
                          Optional ByRef Arg16 As Object = Nothing)
            If TypeOf FileName Is String Then fullName = Path.GetFullPath(CStr(FileName))
            Save()
        End Sub

        ''' <summary>
        ''' This stub does nothing here, so the document stays active and counted, while Word closes
        ''' it and removes it from Documents.
        ''' </summary>
        Public Sub Close(Optional ByRef SaveChanges As Object = Nothing)
        End Sub

        ''' <summary>The printer is a device that is not here: nothing is printed.</summary>
        Public Sub PrintOut(Optional ByRef Background As Object = Nothing, Optional ByRef Arg2 As Object = Nothing, Optional ByRef Range As Object = Nothing,
                            Optional ByRef Arg4 As Object = Nothing, Optional ByRef Arg5 As Object = Nothing, Optional ByRef Arg6 As Object = Nothing,
                            Optional ByRef Item As Object = Nothing, Optional ByRef Copies As Object = Nothing, Optional ByRef Arg9 As Object = Nothing,
                            Optional ByRef Arg10 As Object = Nothing, Optional ByRef Arg11 As Object = Nothing, Optional ByRef Arg12 As Object = Nothing,
                            Optional ByRef PrinterName As Object = Nothing)
        End Sub

    End Class

    Public Class Window

        Public ReadOnly Property Selection As Selection
            Get
                Return New Selection
            End Get
        End Property

    End Class

    Public Class Selection

        Public ReadOnly Property Range As Range
            Get
                Return New Range
            End Get
        End Property

    End Class

    Public Class Range

        Public ReadOnly Property InlineShapes As InlineShapes
            Get
                Return New InlineShapes
            End Get
        End Property

        Public Sub Collapse(Optional ByRef Direction As Object = Nothing)
        End Sub

    End Class

    Public Class InlineShapes

        Public Function AddPicture(ByVal FileName As String, Optional ByRef LinkToFile As Object = Nothing, Optional ByRef SaveWithDocument As Object = Nothing, Optional ByRef Range As Object = Nothing) As InlineShape
            Return New InlineShape
        End Function

    End Class

    Public Class InlineShape
    End Class

End Namespace
