<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Rotate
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Btn_Apply = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CkBox_Inc = New System.Windows.Forms.CheckBox()
        Me.CkBox_same = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(144, 58)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(143, 26)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Apply
        '
        Me.Btn_Apply.Location = New System.Drawing.Point(32, 133)
        Me.Btn_Apply.Name = "Btn_Apply"
        Me.Btn_Apply.Size = New System.Drawing.Size(115, 42)
        Me.Btn_Apply.TabIndex = 1
        Me.Btn_Apply.Text = "Apply"
        Me.Btn_Apply.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(172, 133)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(115, 42)
        Me.Btn_Close.TabIndex = 2
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Value"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(32, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(255, 28)
        Me.ComboBox1.TabIndex = 4
        '
        'CkBox_Inc
        '
        Me.CkBox_Inc.AutoSize = True
        Me.CkBox_Inc.Location = New System.Drawing.Point(35, 97)
        Me.CkBox_Inc.Name = "CkBox_Inc"
        Me.CkBox_Inc.Size = New System.Drawing.Size(107, 24)
        Me.CkBox_Inc.TabIndex = 5
        Me.CkBox_Inc.Text = "Increment"
        Me.CkBox_Inc.UseVisualStyleBackColor = True
        '
        'CkBox_same
        '
        Me.CkBox_same.AutoSize = True
        Me.CkBox_same.Location = New System.Drawing.Point(172, 97)
        Me.CkBox_same.Name = "CkBox_same"
        Me.CkBox_same.Size = New System.Drawing.Size(123, 24)
        Me.CkBox_same.TabIndex = 6
        Me.CkBox_same.Text = "Same Name"
        Me.CkBox_same.UseVisualStyleBackColor = True
        '
        'Frm_Rotate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 198)
        Me.Controls.Add(Me.CkBox_same)
        Me.Controls.Add(Me.CkBox_Inc)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Btn_Apply)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_Rotate"
        Me.Text = "Set Rotate All Selected Plane"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Apply As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CkBox_Inc As System.Windows.Forms.CheckBox
    Friend WithEvents CkBox_same As System.Windows.Forms.CheckBox
End Class
