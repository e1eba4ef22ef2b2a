' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6): the Support module's
' Format, twips/pixels conversions and CopyArray, as the program calls them (VB6.Format, VB6.Support.CopyArray).
Imports System.Reflection

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ' VB6 measured forms in twips: 1440 per inch, so 15 per pixel at the 96 dpi WinForms lays the forms out in.
        Private Const TwipsPerPixel As Double = 1440.0 / 96.0

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Global.Microsoft.VisualBasic.Strings.Format(Expression, Style)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixel
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function

        ''' <summary>
        ''' A copy of the array that shares nothing with it: structure elements are copied together with the
        ''' arrays they hold (MotionData.LFD, LoadForceData.Force...), so editing the copy leaves the source alone.
        ''' </summary>
        Public Function CopyArray(ByVal SourceArray As Array) As Array
            If SourceArray Is Nothing Then Return Nothing
            Dim result As Array = CType(SourceArray.Clone(), Array)
            Dim elementType As Type = result.GetType().GetElementType()
            If result.Rank = 1 AndAlso (elementType.IsValueType OrElse elementType.IsArray) Then
                For i As Integer = result.GetLowerBound(0) To result.GetUpperBound(0)
                    result.SetValue(CopyValue(result.GetValue(i)), i)
                Next
            End If
            Return result
        End Function

        Private Function CopyValue(ByVal value As Object) As Object
            If value Is Nothing Then Return Nothing
            If TypeOf value Is Array Then Return CopyArray(CType(value, Array))
            Dim t As Type = value.GetType()
            If Not t.IsValueType OrElse t.IsPrimitive Then Return value
            ' value is a boxed copy of the structure: replace its array fields by copies of them. The box is held as
            ' ValueType, because VB passes an Object holding a structure on as a fresh copy of it.
            Dim box As ValueType = CType(value, ValueType)
            For Each field As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                If field.FieldType.IsArray OrElse (field.FieldType.IsValueType AndAlso Not field.FieldType.IsPrimitive) Then
                    field.SetValue(box, CopyValue(field.GetValue(box)))
                End If
            Next
            Return box
        End Function

    End Module

End Namespace
