<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddsoil
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsoilname = New System.Windows.Forms.TextBox()
        Me.Addrecordbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(156, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Soil Type"
        '
        'txtsoilname
        '
        Me.txtsoilname.Location = New System.Drawing.Point(92, 12)
        Me.txtsoilname.Name = "txtsoilname"
        Me.txtsoilname.Size = New System.Drawing.Size(158, 20)
        Me.txtsoilname.TabIndex = 0
        '
        'Addrecordbtn
        '
        Me.Addrecordbtn.Location = New System.Drawing.Point(5, 45)
        Me.Addrecordbtn.Name = "Addrecordbtn"
        Me.Addrecordbtn.Size = New System.Drawing.Size(75, 23)
        Me.Addrecordbtn.TabIndex = 0
        Me.Addrecordbtn.Text = "Create New"
        Me.Addrecordbtn.UseVisualStyleBackColor = True
        '
        'FrmAddsoil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(258, 75)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtsoilname)
        Me.Controls.Add(Me.Addrecordbtn)
        Me.Name = "FrmAddsoil"
        Me.Text = "Form2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsoilname As System.Windows.Forms.TextBox
    Friend WithEvents Addrecordbtn As System.Windows.Forms.Button
End Class
