' Loads six sample rows into a typed DataSet, binds its Test table to an UltraGrid, and adds an
' unbound "totalEditable" column with a custom editor. Editing that column recalculates the row's
' daily rate from the entered total and the row's days. EditorTestDataFilter is attached to that
' editor. When the grid passes a cell value to the editor, the filter substitutes the row's
' "total" value, and the other conversion directions only log. InitializeRow seeds each unbound
' cell from Total.
Imports System.Text
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class Form1


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim testDs As DataSet1 = New DataSet1()

        testDs.Test.AddTestRow("Crew1", 25, 100, "crew")
        testDs.Test.AddTestRow("Exp1", 1, 200, "exp")
        testDs.Test.AddTestRow("Equip1", 20, 400, "equip")
        testDs.Test.AddTestRow("Equip2", 20, 500, "equip")
        testDs.Test.AddTestRow("Exp2", 1, 0, "exp")
        testDs.Test.AddTestRow("Crew1", 0, 100, "crew")
        ugExample.DataSource = testDs.Test

    End Sub


    Private Sub ugExample_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugExample.InitializeLayout


        ' One editor instance serves every cell of the column, so its data filter tells rows apart
        ' through the cell passed in args.Context.
        Dim editor As New EditorWithText()
        editor.DataFilter = New EditorTestDataFilter()


        With e.Layout.Bands(0)

            ' The existence check keeps a repeated layout initialization from adding the column
            ' twice.
            If (Not .Columns.Exists("totalEditable")) Then
                .Columns.Add("totalEditable", "Total Editable")
            End If

            ' One position past "dailyrate" places the editable total directly after the daily
            ' rate.
            .Columns("totalEditable").Header.VisiblePosition = .Columns("dailyrate").Header.VisiblePosition + 1

            .Columns("totalEditable").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            With .Columns("totalEditable")


                .DataType = GetType(Decimal)
                .MaskInput = "-nnn,nnn"

                ' Raw data mode keeps the mask's comma literal out of the stored value, while
                ' clipboard and display modes keep it.
                .MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                .MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals

                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .PadChar = Chr(0)
                .PromptChar = Chr(0)
                .Editor = editor

            End With

        End With

    End Sub

    Private Sub ugExample_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugExample.AfterCellUpdate

        Select Case e.Cell.Column.Key

            Case "totalEditable"
                Dim dailyRate As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Cell.Row.Cells("DailyRate")

                ' protect against days = 0
                If Not (e.Cell.Row.Cells("Days").Value = 0) Then
                    ' Example: with Days 20 and an entered total of 450, 450 / 20 = 22.5, and
                    ' Math.Round to 0 digits rounds half to even, giving a daily rate of 22.
                    dailyRate.Value = Math.Round(e.Cell.Value / e.Cell.Row.Cells("Days").Value, 0)

                Else
                    ' With zero days the daily rate is written back unchanged, avoiding a division
                    ' by zero.
                    dailyRate.Value = e.Cell.Row.Cells("DailyRate").Value

                End If

                Debug.Print("AfterCellUpdate")


        End Select


    End Sub

    Private Sub ugExample_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugExample.InitializeRow

        ' The unbound cell starts with no value, so it takes the row's Total only once and keeps
        ' later edits.
        If (e.Row.Cells("TotalEditable").Value Is Nothing) Then
            e.Row.Cells("TotalEditable").Value = e.Row.Cells("Total").Value
        End If

    End Sub

End Class

Public Class EditorTestDataFilter
    Implements IEditorDataFilter

    Public Function Convert(ByVal args As EditorDataFilterConvertArgs) As Object Implements IEditorDataFilter.Convert

        ' The cast assumes the filter only ever receives grid cells as context.
        Dim cell As UltraGridCell = CType(args.Context, UltraGridCell)

        Debug.Print("{0} {1}", cell.Row.Index, cell.Row.Cells("total").Value)
        Select Case args.Direction

            Case ConversionDirection.DisplayToEditor '= 0

                Debug.Print("DisplayToEditor, {0}", args.Value)

            Case ConversionDirection.EditorToDisplay '= 1
                Debug.Print("EditorToDisplay, {0}", args.Value)

            Case ConversionDirection.OwnerToEditor ' = 2

                Debug.Print("OwnerToEditor, {0}", args.Value)
                ' Only this direction sets Handled, so the editor shows the row's "total" value
                ' instead of the cell's own value. The other directions return an empty string
                ' without setting Handled.
                args.Handled = True
                Return cell.Row.Cells("total").Value

            Case ConversionDirection.EditorToOwner '= 3

                Debug.Print("EditorToOwner, {0}", args.Value)


        End Select

        Return String.Empty


    End Function

End Class
