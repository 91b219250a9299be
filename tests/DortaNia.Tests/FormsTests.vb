' The dialogs read the default instance of Frm_Main, which the tests share: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Frm_Main and its dialogs through their default instances, feeding them temporary pattern
''' files, then checks the grid's cells and the chart's series.
''' </summary>
Public Class FormsTests

    ' A pattern file in the planet (MSI) form, whose H value at angle a is a and V value is -a.
    Private Shared Function WritePattern(ByVal Name As String) As String
        ' A temporary file name is used, so column 1 can only get "A" from the NAME line and not
        ' from the file name.
        Dim Fichier As String = IO.Path.GetTempFileName()
        ' The COMMENT line checks that unknown header words are skipped, and GAIN checks that all
        ' the text after the word is kept, here "17.5 dBi".
        Dim Lignes As New List(Of String) From {"NAME " & Name, "FREQUENCY 1800", "GAIN 17.5 dBi", "TILT 2", "COMMENT ignored", "HORIZONTAL 360"}
        Lignes.AddRange(Enumerable.Range(0, 360).Select(Function(a) a & " " & a))
        Lignes.Add("VERTICAL 360")
        Lignes.AddRange(Enumerable.Range(0, 360).Select(Function(a) a & " " & -a))
        IO.File.WriteAllLines(Fichier, Lignes)
        Return Fichier
    End Function

    ' Frm_Main, shown, with one opened file a name.
    Private Shared Function MainWith(ParamArray Names As String()) As Frm_Main
        ' The default instance survives between tests, so its rows are cleared before the new
        ' files are opened.
        Dim Frm As Frm_Main = Global.DortaNia.My.MyProject.Forms.Frm_Main
        Frm.DataGridView1.Rows.Clear()
        ' Each name gets its own file, and all the files are opened in one call, so the grid gets
        ' one row per name in order.
        Frm.OpenPatterns(Names.Select(AddressOf WritePattern).ToArray())
        Frm.Show()
        Return Frm
    End Function

    ' Opens Frm_Rotate with its Rotate button, and applies Value with the options given.
    Private Shared Sub Rotate(ByVal Frm As Frm_Main, ByVal Value As String, ByVal Plane As Integer, ByVal Increment As Boolean, ByVal SameName As Boolean)
        Frm.Btn_Rotate.PerformClick()
        Dim Dlg As Frm_Rotate = Global.DortaNia.My.MyProject.Forms.Frm_Rotate
        ' Index 0 acts on the H rotation in column 6 and index 1 on the V rotation in column 7, as
        ' the tests below expect.
        Dlg.ComboBox1.SelectedIndex = Plane
        Dlg.TextBox1.Text = Value
        Dlg.CkBox_Inc.Checked = Increment
        Dlg.CkBox_same.Checked = SameName
        Dlg.Btn_Apply.PerformClick()
    End Sub

    ''' <summary>
    ''' Gives one value per grid row, in row order, including unchecked rows.
    ''' </summary>
    Private Shared Function Column(ByVal Frm As Frm_Main, ByVal Index As Integer) As Object()
        Return Frm.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Item(Index).Value).ToArray()
    End Function

    ''' <summary>
    ''' Series 2k is the H curve of the k-th checked row, and series 2k+1 is its V curve.
    ''' </summary>
    Private Shared Function Values(ByVal Frm As Frm_Main, ByVal Serie As Integer) As Double()
        Return Frm.PatternChart.Series.Item(Serie).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    <Fact>
    Public Sub Rotate_SetsCheckedRows_OneValueOrIncrementWrapped()
        Dim Frm As Frm_Main = MainWith("A", "B", "C", "D", "E", "F")
        Frm.DataGridView1.Rows.Item(2).Cells.Item(0).Value = False
        ' Row 2 is unchecked and set to 33, so it must keep 33 through every rotation.
        Frm.DataGridView1.Rows.Item(2).Cells.Item(6).Value = 33

        Rotate(Frm, "45", 0, False, False)
        Assert.Equal(New Object() {45, 45, 33, 45, 45, 45}, Column(Frm, 6))
        Rotate(Frm, "200", 0, False, False)
        ' 200 is expected to wrap to 200 - 360 = -160.
        Assert.Equal(New Object() {-160, -160, 33, -160, -160, -160}, Column(Frm, 6))

        Rotate(Frm, "50", 0, True, False)
        ' The step counts only checked rows: 0, 50, then 100 for row 3, 150, and 200, which wraps
        ' to -160.
        Assert.Equal(New Object() {0, 50, 33, 100, 150, -160}, Column(Frm, 6))
        Assert.Equal(New Object() {0, 0, 0, 0, 0, 0}, Column(Frm, 7))
    End Sub

    <Fact>
    Public Sub Rotate_SameName_RestartsForEachName_InV()
        Dim Frm As Frm_Main = MainWith("A", "B", "A", "B", "A")

        ' The step restarts for each name: the A rows get 0, 30 and 60, and the B rows get 0 and
        ' 30.
        Rotate(Frm, "30", 1, True, True)

        Assert.Equal(New Object() {0, 0, 30, 30, 60}, Column(Frm, 7))
        Assert.Equal(New Object() {0, 0, 0, 0, 0}, Column(Frm, 6))
    End Sub

    <Fact>
    Public Sub Rotate_NonNumericValue_ReadsZeroOnLosingFocus()
        Dim Frm As Frm_Main = MainWith("A")
        Frm.Btn_Rotate.PerformClick()
        Dim Dlg As Frm_Rotate = Global.DortaNia.My.MyProject.Forms.Frm_Rotate
        Dlg.TextBox1.Focus()
        Dlg.TextBox1.Text = "abc"

        ' Moving focus away from the text box is what triggers the check on the value.
        Dlg.CkBox_Inc.Focus()

        Assert.Equal("0", Dlg.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Open_AddsARowAFile_AndDrawsHThenV()
        Dim Frm As Frm_Main = MainWith("A", "B")

        Dim Row As DataGridViewRow = Frm.DataGridView1.Rows.Item(1)
        Assert.Equal(New Object() {True, "B", Row.Cells.Item(2).Value, "1800", "17.5 dBi", "2", 0, 0}, Row.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
        Assert.True(IO.File.Exists(CStr(Row.Cells.Item(2).Value)))
        ' Both rows are checked, so there are two indices and four series.
        Assert.Equal(New Integer() {0, 1}, Frm.MaListeDeCourbe)
        Assert.Equal(4, Frm.PatternChart.Series.Count)
        Assert.Equal(Enumerable.Range(0, 360).Select(Function(a) CDbl(a)), Values(Frm, 2))
        Assert.Equal(Enumerable.Range(0, 360).Select(Function(a) CDbl(-a)), Values(Frm, 3))
    End Sub

    <Fact>
    Public Sub Draw_MovesRotatedSeries_AndSkipsUncheckedRows()
        Dim Frm As Frm_Main = MainWith("A", "B", "C")

        Frm.DataGridView1.Rows.Item(0).Cells.Item(6).Value = "90"
        ' A rotation of 90 is given as text and read with Val. Point 90 takes index (90 - 90) = 0,
        ' and point 0 takes (0 - 90 + 360) mod 360 = 270.
        Assert.Equal(New Double() {0, 1}, Values(Frm, 0).Skip(90).Take(2))
        Assert.Equal(270, Values(Frm, 0)(0))
        Assert.Equal(-1, Values(Frm, 1)(1))

        Frm.DataGridView1.Rows.Item(2).Cells.Item(7).Value = 45
        ' Unchecking a row redraws through CellValueChanged, so series 2 and 3 now belong to row
        ' 2.
        Frm.DataGridView1.Rows.Item(1).Cells.Item(0).Value = False

        Assert.Equal(New Integer() {0, 2}, Frm.MaListeDeCourbe)
        Assert.Equal(4, Frm.PatternChart.Series.Count)
        Assert.Equal(1, Values(Frm, 2)(1))
        ' With a V rotation of 45, point 0 takes index (0 - 45 + 360) mod 360 = 315, whose value
        ' is -315.
        Assert.Equal(-315, Values(Frm, 3)(0))
    End Sub

    <Fact>
    Public Sub Values_ListsDrawnCurves_HThenV()
        Dim Frm As Frm_Main = MainWith("A", "B")
        Frm.DataGridView1.Rows.Item(1).Cells.Item(6).Value = 90

        Frm.Btn_Values.PerformClick()
        ' Each click opens a new Frm_PatternValue, so the latest open one is taken.
        Dim Dlg As Frm_PatternValue = Application.OpenForms.OfType(Of Frm_PatternValue)().Last()

        Assert.Equal(New String() {"Angle", "A", "B"}, Dlg.DGV_H.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
        ' B's H curve is rotated by 90, so at angle 10 it shows index (10 - 90 + 360) mod 360 =
        ' 280.
        Assert.Equal(New Object() {11, 10.0, 280.0}, Dlg.DGV_H.Rows.Item(10).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))
        Dlg.ComboBox1.SelectedIndex = 1
        Assert.Equal(New Object() {11, -10.0, -10.0}, Dlg.DGV_H.Rows.Item(10).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))
        ' Closed so that the shared default instance is not left with an extra open form.
        Dlg.Close()
    End Sub

End Class
