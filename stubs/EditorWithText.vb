' Stand-in for the grid control library's editor, data filter, appearance and mask types: only what
' Form1 calls, written from those calls. It is not the library itself.

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        Raw
        IncludeLiterals
    End Enum

End Namespace

Namespace Infragistics.Win

    Public Enum HAlign
        [Default]
        Right
    End Enum

    Public Class Appearance
        Public Property TextHAlign As HAlign
    End Class

    Public Enum ConversionDirection
        DisplayToEditor = 0
        EditorToDisplay = 1
        OwnerToEditor = 2
        EditorToOwner = 3
    End Enum

    Public Class EditorDataFilterConvertArgs
        Public Property Context As Object
        Public Property Direction As ConversionDirection
        Public Property Value As Object
        Public Property Handled As Boolean
    End Class

    Public Interface IEditorDataFilter
        Function Convert(ByVal args As EditorDataFilterConvertArgs) As Object
    End Interface

    ' Shows a grid cell's value as text and turns typed text back into the value, through the
    ' column's mask and data type. Each step goes to the DataFilter first, where one is set.
    Public Class EditorWithText

        Public Property DataFilter As IEditorDataFilter

        Friend Function ToDisplay(ByVal cell As UltraWinGrid.UltraGridCell) As String
            Dim value As Object = Me.Convert(cell, ConversionDirection.OwnerToEditor, cell.Value, Function(v) v)
            Return CStr(Me.Convert(cell, ConversionDirection.EditorToDisplay, value, Function(v) Masked(cell.Column, v)))
        End Function

        ' Throws FormatException (or OverflowException) for text that the mask or data type has no place for.
        Friend Function FromDisplay(ByVal cell As UltraWinGrid.UltraGridCell, ByVal text As String) As Object
            Dim value As Object = Me.Convert(cell, ConversionDirection.DisplayToEditor, text, Function(v) Unmasked(cell.Column, CStr(v)))
            Return Me.Convert(cell, ConversionDirection.EditorToOwner, value, Function(v) System.Convert.ChangeType(v, cell.Column.DataType))
        End Function

        Private Function Convert(ByVal cell As UltraWinGrid.UltraGridCell, ByVal direction As ConversionDirection, ByVal value As Object, ByVal own As Func(Of Object, Object)) As Object
            If Me.DataFilter IsNot Nothing Then
                Dim args As New EditorDataFilterConvertArgs With {.Context = cell, .Direction = direction, .Value = value}
                Dim result As Object = Me.DataFilter.Convert(args)
                If args.Handled Then Return result
            End If
            Return own(value)
        End Function

        ' In the mask, 'n' is a digit place, '-' an optional minus sign and any other character a literal.
        ' Digits fill the places from the right; a literal shows only where digits stand to its left.
        Private Shared Function Masked(ByVal column As UltraWinGrid.UltraGridColumn, ByVal value As Object) As String
            If String.IsNullOrEmpty(column.MaskInput) OrElse value Is Nothing OrElse IsDBNull(value) Then Return System.Convert.ToString(value)
            Dim digits As String = Math.Abs(CDec(value)).ToString("0")
            Dim shown As String = ""
            Dim remaining As Integer = digits.Length
            For Each place As Char In column.MaskInput.Reverse()
                If remaining = 0 Then Exit For
                If place = "n"c Then
                    remaining -= 1
                    shown = digits(remaining) & shown
                ElseIf place <> "-"c AndAlso column.MaskDisplayMode = MaskMode.IncludeLiterals Then
                    shown = place & shown
                End If
            Next
            shown = digits.Substring(0, remaining) & shown
            Return If(CDec(value) < 0, "-" & shown, shown)
        End Function

        Private Shared Function Unmasked(ByVal column As UltraWinGrid.UltraGridColumn, ByVal text As String) As String
            If String.IsNullOrEmpty(column.MaskInput) Then Return text
            Dim data As String = ""
            For Each typed As Char In text.Trim()
                If Char.IsDigit(typed) OrElse (typed = "-"c AndAlso data = "" AndAlso column.MaskInput.Contains("-"c)) Then
                    data &= typed
                ElseIf typed = "n"c OrElse typed = "-"c OrElse Not column.MaskInput.Contains(typed) Then
                    Throw New FormatException("The mask " & column.MaskInput & " has no place for '" & typed & "'.")
                ElseIf column.MaskDataMode = MaskMode.IncludeLiterals Then
                    data &= typed
                End If
            Next
            If data.Count(AddressOf Char.IsDigit) > column.MaskInput.Count(Function(place) place = "n"c) Then
                Throw New FormatException("The mask " & column.MaskInput & " has no place for " & text & ".")
            End If
            Return data
        End Function

    End Class

End Namespace
