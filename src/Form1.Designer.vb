<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pnlFrappe = New System.Windows.Forms.Panel()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte7 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte6 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte5 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte4 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte3 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte2 = New System.Windows.Forms.RichTextBox()
        Me.lblTexte1 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnModifierTexte = New System.Windows.Forms.Button()
        Me.tmrVitesse = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSon = New System.Windows.Forms.CheckBox()
        Me.btnSupprRec = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVitesse = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.pnlFrappe.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFrappe
        '
        Me.pnlFrappe.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.pnlFrappe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlFrappe.Controls.Add(Me.RichTextBox7)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox6)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox5)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox4)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox3)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox2)
        Me.pnlFrappe.Controls.Add(Me.RichTextBox1)
        Me.pnlFrappe.Controls.Add(Me.lblTexte7)
        Me.pnlFrappe.Controls.Add(Me.lblTexte6)
        Me.pnlFrappe.Controls.Add(Me.lblTexte5)
        Me.pnlFrappe.Controls.Add(Me.lblTexte4)
        Me.pnlFrappe.Controls.Add(Me.lblTexte3)
        Me.pnlFrappe.Controls.Add(Me.lblTexte2)
        Me.pnlFrappe.Controls.Add(Me.lblTexte1)
        Me.pnlFrappe.Location = New System.Drawing.Point(16, 16)
        Me.pnlFrappe.Name = "pnlFrappe"
        Me.pnlFrappe.Size = New System.Drawing.Size(616, 240)
        Me.pnlFrappe.TabIndex = 2
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox7.Location = New System.Drawing.Point(8, 216)
        Me.RichTextBox7.MaxLength = 75
        Me.RichTextBox7.Multiline = False
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.ReadOnly = True
        Me.RichTextBox7.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox7.TabIndex = 27
        Me.RichTextBox7.Text = ""
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox6.Location = New System.Drawing.Point(8, 184)
        Me.RichTextBox6.MaxLength = 75
        Me.RichTextBox6.Multiline = False
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ReadOnly = True
        Me.RichTextBox6.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox6.TabIndex = 26
        Me.RichTextBox6.Text = ""
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox5.Location = New System.Drawing.Point(8, 152)
        Me.RichTextBox5.MaxLength = 75
        Me.RichTextBox5.Multiline = False
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.ReadOnly = True
        Me.RichTextBox5.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox5.TabIndex = 25
        Me.RichTextBox5.Text = ""
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox4.Location = New System.Drawing.Point(8, 120)
        Me.RichTextBox4.MaxLength = 75
        Me.RichTextBox4.Multiline = False
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox4.TabIndex = 24
        Me.RichTextBox4.Text = ""
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox3.Location = New System.Drawing.Point(8, 88)
        Me.RichTextBox3.MaxLength = 75
        Me.RichTextBox3.Multiline = False
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox3.TabIndex = 23
        Me.RichTextBox3.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox2.Location = New System.Drawing.Point(8, 56)
        Me.RichTextBox2.MaxLength = 75
        Me.RichTextBox2.Multiline = False
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox2.TabIndex = 22
        Me.RichTextBox2.Text = ""
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 24)
        Me.RichTextBox1.MaxLength = 75
        Me.RichTextBox1.Multiline = False
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(600, 16)
        Me.RichTextBox1.TabIndex = 21
        Me.RichTextBox1.Text = ""
        '
        'lblTexte7
        '
        Me.lblTexte7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte7.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte7.Location = New System.Drawing.Point(8, 200)
        Me.lblTexte7.Multiline = False
        Me.lblTexte7.Name = "lblTexte7"
        Me.lblTexte7.ReadOnly = True
        Me.lblTexte7.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte7.TabIndex = 20
        Me.lblTexte7.TabStop = False
        Me.lblTexte7.Text = ""
        '
        'lblTexte6
        '
        Me.lblTexte6.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte6.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte6.Location = New System.Drawing.Point(8, 168)
        Me.lblTexte6.Multiline = False
        Me.lblTexte6.Name = "lblTexte6"
        Me.lblTexte6.ReadOnly = True
        Me.lblTexte6.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte6.TabIndex = 19
        Me.lblTexte6.TabStop = False
        Me.lblTexte6.Text = ""
        '
        'lblTexte5
        '
        Me.lblTexte5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte5.Location = New System.Drawing.Point(8, 136)
        Me.lblTexte5.Multiline = False
        Me.lblTexte5.Name = "lblTexte5"
        Me.lblTexte5.ReadOnly = True
        Me.lblTexte5.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte5.TabIndex = 18
        Me.lblTexte5.TabStop = False
        Me.lblTexte5.Text = ""
        '
        'lblTexte4
        '
        Me.lblTexte4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte4.Location = New System.Drawing.Point(8, 104)
        Me.lblTexte4.Multiline = False
        Me.lblTexte4.Name = "lblTexte4"
        Me.lblTexte4.ReadOnly = True
        Me.lblTexte4.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte4.TabIndex = 17
        Me.lblTexte4.TabStop = False
        Me.lblTexte4.Text = ""
        '
        'lblTexte3
        '
        Me.lblTexte3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte3.Location = New System.Drawing.Point(8, 72)
        Me.lblTexte3.Multiline = False
        Me.lblTexte3.Name = "lblTexte3"
        Me.lblTexte3.ReadOnly = True
        Me.lblTexte3.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte3.TabIndex = 16
        Me.lblTexte3.TabStop = False
        Me.lblTexte3.Text = ""
        '
        'lblTexte2
        '
        Me.lblTexte2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte2.Location = New System.Drawing.Point(8, 40)
        Me.lblTexte2.Multiline = False
        Me.lblTexte2.Name = "lblTexte2"
        Me.lblTexte2.ReadOnly = True
        Me.lblTexte2.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte2.TabIndex = 15
        Me.lblTexte2.TabStop = False
        Me.lblTexte2.Text = ""
        '
        'lblTexte1
        '
        Me.lblTexte1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.lblTexte1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTexte1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexte1.Location = New System.Drawing.Point(8, 8)
        Me.lblTexte1.Multiline = False
        Me.lblTexte1.Name = "lblTexte1"
        Me.lblTexte1.ReadOnly = True
        Me.lblTexte1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblTexte1.Size = New System.Drawing.Size(600, 16)
        Me.lblTexte1.TabIndex = 14
        Me.lblTexte1.TabStop = False
        Me.lblTexte1.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lblVitesse)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(16, 264)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 71)
        Me.Panel2.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.lblRecord)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(459, 264)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(175, 71)
        Me.Panel5.TabIndex = 4
        '
        'btnModifierTexte
        '
        Me.btnModifierTexte.Location = New System.Drawing.Point(243, 294)
        Me.btnModifierTexte.Name = "btnModifierTexte"
        Me.btnModifierTexte.Size = New System.Drawing.Size(168, 21)
        Me.btnModifierTexte.TabIndex = 5
        Me.btnModifierTexte.Text = "Changer le texte"
        Me.btnModifierTexte.UseVisualStyleBackColor = True
        '
        'tmrVitesse
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chkSon)
        Me.Panel1.Location = New System.Drawing.Point(243, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 24)
        Me.Panel1.TabIndex = 6
        '
        'chkSon
        '
        Me.chkSon.AutoSize = True
        Me.chkSon.Checked = True
        Me.chkSon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSon.Location = New System.Drawing.Point(36, 3)
        Me.chkSon.Name = "chkSon"
        Me.chkSon.Size = New System.Drawing.Size(90, 17)
        Me.chkSon.TabIndex = 0
        Me.chkSon.Text = "Activer le son"
        Me.chkSon.UseVisualStyleBackColor = True
        '
        'btnSupprRec
        '
        Me.btnSupprRec.Location = New System.Drawing.Point(243, 315)
        Me.btnSupprRec.Name = "btnSupprRec"
        Me.btnSupprRec.Size = New System.Drawing.Size(168, 22)
        Me.btnSupprRec.TabIndex = 7
        Me.btnSupprRec.Text = "Effacer Record"
        Me.btnSupprRec.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Location = New System.Drawing.Point(11, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Vitesse :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVitesse
        '
        Me.lblVitesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lblVitesse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVitesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitesse.Location = New System.Drawing.Point(11, 34)
        Me.lblVitesse.Name = "lblVitesse"
        Me.lblVitesse.Size = New System.Drawing.Size(150, 24)
        Me.lblVitesse.TabIndex = 3
        Me.lblVitesse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Record à battre :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRecord
        '
        Me.lblRecord.BackColor = System.Drawing.Color.Red
        Me.lblRecord.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecord.ForeColor = System.Drawing.Color.White
        Me.lblRecord.Location = New System.Drawing.Point(13, 34)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(148, 23)
        Me.lblRecord.TabIndex = 4
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(646, 350)
        Me.Controls.Add(Me.btnSupprRec)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnModifierTexte)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlFrappe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zone Dactylo - Zone Libre / Free Zone"
        Me.pnlFrappe.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFrappe As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnModifierTexte As System.Windows.Forms.Button
    Friend WithEvents lblTexte5 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte4 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte3 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte7 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTexte6 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
    Friend WithEvents tmrVitesse As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkSon As System.Windows.Forms.CheckBox
    Friend WithEvents btnSupprRec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVitesse As System.Windows.Forms.Label
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
