''' <summary>
''' Writes angles into column 6 (H) or column 7 (V) of every checked row of Frm_Main.DataGridView1.
''' The text box gives either one fixed angle for all those rows or, with CkBox_Inc, a step that
''' starts at 0 and is added after each row. Angles are kept in -180..180. With CkBox_same, rows are
''' grouped by their column 1 value, and the stepping restarts at 0 for each group.
''' </summary>
Public Class Frm_Rotate

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        ComboBox1.Items.Add("H Pattern")
        ComboBox1.Items.Add("V Pattern")
        ComboBox1.SelectedIndex = 0

    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    Private Sub Btn_Apply_Click(sender As Object, e As EventArgs) Handles Btn_Apply.Click
        Dim NewVal As Integer
        Dim IncVal As Integer
        Dim row As DataGridViewRow
        Dim ListeOfPlanes As List(Of String)
        Dim i As Integer

        ' The LostFocus handler resets non-numeric text to "0", and CInt rounds any decimal to a
        ' whole angle.
        NewVal = CInt(TextBox1.Text)
        IncVal = CInt(TextBox1.Text)
        ' The fixed angle is wrapped into -180..180 before the first row, so that every row gets the same angle.
        Do While (NewVal > 180)
            NewVal = NewVal - 360
        Loop
        Do While (NewVal < -180)
            NewVal = NewVal + 360
        Loop

        If (Not CkBox_same.Checked) Then

            If (CkBox_Inc.Checked) Then
                ' With stepping, the text value is the step, so the first checked row gets 0.
                NewVal = 0
            End If

            For Each row In Frm_Main.DataGridView1.Rows
                ' Column 0 is the row's check box, and unchecked rows neither change nor advance
                ' the step.
                If (row.Cells.Item(0).Value = True) Then

                    If (ComboBox1.SelectedIndex = 0) Then
                        row.Cells.Item(6).Value = NewVal
                    Else
                        row.Cells.Item(7).Value = NewVal
                    End If

                    If (CkBox_Inc.Checked) Then
                        NewVal = NewVal + IncVal
                    End If
                    ' One correction per row is enough while the step is within ±360. For example,
                    ' a step of 100 gives 0, 100, -160 (200 - 360) and -60.
                    If (NewVal > 180) Then
                        NewVal = NewVal - 360
                    End If
                    If (NewVal < -180) Then
                        NewVal = NewVal + 360
                    End If


                End If

            Next
        Else

            ' Distinct column 1 values are collected in the order they first appear, and each one
            ' forms a group.
            ListeOfPlanes = New List(Of String)()
            For Each row In Frm_Main.DataGridView1.Rows
                If (Not ListeOfPlanes.Contains(CStr(row.Cells.Item(1).Value))) Then
                    ListeOfPlanes.Add(CStr(row.Cells.Item(1).Value))
                End If
            Next

            i = 1
            Do While (i <= ListeOfPlanes.Count)

                If (CkBox_Inc.Checked) Then
                    ' Without stepping, NewVal keeps the wrapped fixed angle for every group.
                    NewVal = 0
                End If
                For Each row In Frm_Main.DataGridView1.Rows
                    If ((ListeOfPlanes.Item(i - 1) = row.Cells.Item(1).Value) And (row.Cells.Item(0).Value = True)) Then

                        If (ComboBox1.SelectedIndex = 0) Then
                            row.Cells.Item(6).Value = NewVal
                        Else
                            row.Cells.Item(7).Value = NewVal
                        End If

                        If (CkBox_Inc.Checked) Then
                            NewVal = NewVal + IncVal
                        End If
                        If (NewVal > 180) Then
                            NewVal = NewVal - 360
                        End If
                        If (NewVal < -180) Then
                            NewVal = NewVal + 360
                        End If


                    End If

                Next
                i = i + 1
            Loop

        End If

    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        ' Setting "0" ensures that CInt in Btn_Apply_Click always gets a number.
        If Not (IsNumeric(sender.text)) Then
            sender.text = "0"
        End If
    End Sub
End Class
