Public Class Frm_Main

    ' For each drawn curve, in series order, the index of its row in DataGridView1.
    Public MaListeDeCourbe As New List(Of Integer)

    Private Sub Btn_Open_Click(sender As Object, e As EventArgs) Handles Btn_Open.Click
        Dim Dlg As New OpenFileDialog()
        Dlg.Multiselect = True
        If (Dlg.ShowDialog() = DialogResult.OK) Then
            OpenPatterns(Dlg.FileNames)
        End If
    End Sub

    ' Each file is a pattern in the planet (MSI) form: header lines NAME, FREQUENCY, GAIN, TILT
    ' (others are ignored), then HORIZONTAL 360 and VERTICAL 360, each followed by "angle value"
    ' lines. Each file adds one checked row, which keeps its H and V patterns in its Tag.
    Public Sub OpenPatterns(ByVal Fichiers As String())
        Dim Courbes As Double()()
        Dim Courbe As Double()
        Dim Valeurs As Object()
        Dim Mot As String
        Dim Texte As String
        Dim row As DataGridViewRow

        For Each Fichier As String In Fichiers
            Courbes = New Double()() {New Double(359) {}, New Double(359) {}}
            Courbe = Nothing
            Valeurs = New Object() {True, IO.Path.GetFileName(Fichier), Fichier, "", "", "", 0, 0}
            For Each Ligne As String In IO.File.ReadAllLines(Fichier)
                Mot = Ligne.Trim().Split(" "c, ControlChars.Tab)(0).ToUpper()
                Texte = Mid(Ligne.Trim(), Mot.Length + 1).Trim()
                Select Case Mot
                    Case "NAME" : Valeurs(1) = Texte
                    Case "FREQUENCY" : Valeurs(3) = Texte
                    Case "GAIN" : Valeurs(4) = Texte
                    Case "TILT" : Valeurs(5) = Texte
                    Case "HORIZONTAL" : Courbe = Courbes(0)
                    Case "VERTICAL" : Courbe = Courbes(1)
                    Case Else
                        If ((Courbe IsNot Nothing) And IsNumeric(Mot)) Then
                            Courbe(CInt(Val(Mot)) Mod 360) = Val(Texte)
                        End If
                End Select
            Next
            row = New DataGridViewRow()
            row.CreateCells(DataGridView1, Valeurs)
            row.Tag = Courbes
            DataGridView1.Rows.Add(row)
        Next
        DrawPatterns()
    End Sub

    ' Two series a checked row, H then V: point a is the file's value at angle (a - rotation) mod
    ' 360, the rotation from column 6 for H and column 7 for V.
    Public Sub DrawPatterns()
        Dim Courbes As Double()()
        Dim Serie As Series
        Dim Rotation As Integer

        PatternChart.Series.Clear()
        MaListeDeCourbe.Clear()
        For Each row As DataGridViewRow In DataGridView1.Rows
            If (row.Cells.Item(0).Value = True) Then
                MaListeDeCourbe.Add(row.Index)
                Courbes = row.Tag
                For Plan As Integer = 0 To 1
                    Serie = New Series()
                    Serie.ChartType = SeriesChartType.Line
                    Rotation = CInt(Val(row.Cells.Item(6 + Plan).Value))
                    For a As Integer = 0 To 359
                        Serie.Points.AddXY(a, Courbes(Plan)((((a - Rotation) Mod 360) + 360) Mod 360))
                    Next
                    PatternChart.Series.Add(Serie)
                Next
            End If
        Next
        PatternChart.Invalidate()
    End Sub

    ' Apply in Frm_Rotate, a rotation typed in the grid and a tick in Select all redraw.
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        DrawPatterns()
    End Sub

    ' A tick is committed at once, so that it redraws without leaving the cell.
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub Btn_Rotate_Click(sender As Object, e As EventArgs) Handles Btn_Rotate.Click
        Frm_Rotate.Show()
    End Sub

    Private Sub Btn_Values_Click(sender As Object, e As EventArgs) Handles Btn_Values.Click
        Call New Frm_PatternValue().Show()
    End Sub

End Class
