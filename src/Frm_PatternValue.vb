''' <summary>
''' Shows the main form's pattern chart data as a copyable table, with one row per chart point and
''' one column per curve listed in Frm_Main.MaListeDeCourbe. The combo box picks the H or V series
''' of each curve, and changing it rebuilds every column from Frm_Main.PatternChart. The Angle
''' column holds the 1-based point number, not a value read from the chart.
''' </summary>
Public Class Frm_PatternValue
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub



    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        DGV_H.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        ' Column 0 is for the point number and each further column is for one curve. This is set
        ' before SelectedIndex = 0, which raises the fill handler.
        DGV_H.ColumnCount = (Frm_Main.MaListeDeCourbe.Count + 1)
        ComboBox1.Items.Add("H Pattern")
        ComboBox1.Items.Add("V Pattern")
        ComboBox1.SelectedIndex = 0


        Label1.Text = ("Tips: Export to Excel" + ControlChars.CrLf + "Select the Top Left Corner of the DataGrid" + ControlChars.CrLf + "Copy: CTRL & C" + ControlChars.CrLf + "Open Excel, and select a Cell" + ControlChars.CrLf + "Paste: CTRL & V")

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim j As Integer
        Dim CurveName As String
        Dim SeriesNum As Integer
        Dim CurveNum As Integer
        DGV_H.Columns.Item(0).Name = "Angle"
        If (DGV_H.Rows.Count > 1) Then
            DGV_H.Rows.Clear()
        End If
        CurveNum = 1
        Do While (CurveNum <= Frm_Main.MaListeDeCourbe.Count)
            ' MaListeDeCourbe holds row indexes into the main grid, whose column 1 holds the curve
            ' name.
            CurveName = CStr(Frm_Main.DataGridView1.Rows.Item(Frm_Main.MaListeDeCourbe.Item(CurveNum - 1)).Cells.Item(1).Value)
            DGV_H.Columns.Item(CurveNum).Name = CurveName
            ' Series alternate H then V per curve, so for curve 3 the H series is SeriesNum 5
            ' (Series index 4) and the V series is SeriesNum 6 (index 5).
            If (ComboBox1.SelectedIndex = 0) Then
                SeriesNum = ((CurveNum - 1) * 2) + 1
            Else
                SeriesNum = ((CurveNum - 1) * 2) + 2
            End If

            j = 1
            Do While (j <= Frm_Main.PatternChart.Series.Item(SeriesNum - 1).Points.Count)
                ' Only the first curve adds rows, and later curves fill cell CurveNum of the rows
                ' it created.
                If (CurveNum = 1) Then
                    DGV_H.Rows.Add(New Object() {j, Frm_Main.PatternChart.Series.Item(SeriesNum - 1).Points.Item(j - 1).YValues(0)})
                Else
                    DGV_H.Rows.Item(j - 1).Cells.Item(CurveNum).Value = Frm_Main.PatternChart.Series.Item(SeriesNum - 1).Points.Item(j - 1).YValues(0)
                End If
                j = j + 1
            Loop
            CurveNum = CurveNum + 1
        Loop
    End Sub

End Class
