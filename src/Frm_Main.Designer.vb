<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Me.Btn_Open = New System.Windows.Forms.Button()
        Me.Btn_Rotate = New System.Windows.Forms.Button()
        Me.Btn_Values = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Col_Select = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_File = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Frequency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Gain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Tilt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_HRotate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_VRotate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatternChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Open
        '
        Me.Btn_Open.Location = New System.Drawing.Point(12, 12)
        Me.Btn_Open.Name = "Btn_Open"
        Me.Btn_Open.Size = New System.Drawing.Size(159, 47)
        Me.Btn_Open.TabIndex = 0
        Me.Btn_Open.Text = "Open"
        Me.Btn_Open.UseVisualStyleBackColor = True
        '
        'Btn_Rotate
        '
        Me.Btn_Rotate.Location = New System.Drawing.Point(183, 12)
        Me.Btn_Rotate.Name = "Btn_Rotate"
        Me.Btn_Rotate.Size = New System.Drawing.Size(159, 47)
        Me.Btn_Rotate.TabIndex = 1
        Me.Btn_Rotate.Text = "Rotate"
        Me.Btn_Rotate.UseVisualStyleBackColor = True
        '
        'Btn_Values
        '
        Me.Btn_Values.Location = New System.Drawing.Point(354, 12)
        Me.Btn_Values.Name = "Btn_Values"
        Me.Btn_Values.Size = New System.Drawing.Size(159, 47)
        Me.Btn_Values.TabIndex = 2
        Me.Btn_Values.Text = "Values"
        Me.Btn_Values.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Select, Me.Col_Name, Me.Col_File, Me.Col_Frequency, Me.Col_Gain, Me.Col_Tilt, Me.Col_HRotate, Me.Col_VRotate})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 71)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 28
        Me.DataGridView1.Size = New System.Drawing.Size(1476, 330)
        Me.DataGridView1.TabIndex = 3
        '
        'Col_Select
        '
        Me.Col_Select.HeaderText = "Select"
        Me.Col_Select.Name = "Col_Select"
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "Name"
        Me.Col_Name.Name = "Col_Name"
        '
        'Col_File
        '
        Me.Col_File.HeaderText = "File"
        Me.Col_File.Name = "Col_File"
        '
        'Col_Frequency
        '
        Me.Col_Frequency.HeaderText = "Frequency"
        Me.Col_Frequency.Name = "Col_Frequency"
        '
        'Col_Gain
        '
        Me.Col_Gain.HeaderText = "Gain"
        Me.Col_Gain.Name = "Col_Gain"
        '
        'Col_Tilt
        '
        Me.Col_Tilt.HeaderText = "Tilt"
        Me.Col_Tilt.Name = "Col_Tilt"
        '
        'Col_HRotate
        '
        Me.Col_HRotate.HeaderText = "H Rotate"
        Me.Col_HRotate.Name = "Col_HRotate"
        '
        'Col_VRotate
        '
        Me.Col_VRotate.HeaderText = "V Rotate"
        Me.Col_VRotate.Name = "Col_VRotate"
        '
        'PatternChart
        '
        ChartArea1.Name = "ChartArea1"
        Me.PatternChart.ChartAreas.Add(ChartArea1)
        Me.PatternChart.Location = New System.Drawing.Point(12, 413)
        Me.PatternChart.Name = "PatternChart"
        Me.PatternChart.Size = New System.Drawing.Size(1476, 675)
        Me.PatternChart.TabIndex = 4
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 1100)
        Me.Controls.Add(Me.PatternChart)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Btn_Values)
        Me.Controls.Add(Me.Btn_Rotate)
        Me.Controls.Add(Me.Btn_Open)
        Me.Name = "Frm_Main"
        Me.Text = "DortaNia"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Open As System.Windows.Forms.Button
    Friend WithEvents Btn_Rotate As System.Windows.Forms.Button
    Friend WithEvents Btn_Values As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Col_Select As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_File As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Frequency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Gain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tilt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_HRotate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_VRotate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PatternChart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
