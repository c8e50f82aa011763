<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AjoutTexte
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
        Me.btnCharger = New System.Windows.Forms.Button()
        Me.txtTexte = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'btnCharger
        '
        Me.btnCharger.Location = New System.Drawing.Point(175, 258)
        Me.btnCharger.Name = "btnCharger"
        Me.btnCharger.Size = New System.Drawing.Size(112, 24)
        Me.btnCharger.TabIndex = 2
        Me.btnCharger.Text = "Changer le texte"
        Me.btnCharger.UseVisualStyleBackColor = True
        '
        'txtTexte
        '
        Me.txtTexte.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtTexte.Font = New System.Drawing.Font("Lucida Console", 9.75!)
        Me.txtTexte.Location = New System.Drawing.Point(12, 12)
        Me.txtTexte.MaxLength = 500
        Me.txtTexte.Name = "txtTexte"
        Me.txtTexte.Size = New System.Drawing.Size(460, 240)
        Me.txtTexte.TabIndex = 3
        Me.txtTexte.Text = ""
        '
        'AjoutTexte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(480, 291)
        Me.Controls.Add(Me.txtTexte)
        Me.Controls.Add(Me.btnCharger)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AjoutTexte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zone Libre / Free Zone - Changer le texte"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCharger As System.Windows.Forms.Button
    Friend WithEvents txtTexte As System.Windows.Forms.RichTextBox
End Class
