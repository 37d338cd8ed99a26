<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lblVelikost = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKopie = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPRO = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtHeslo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUzivatel = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSMTP = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPripomenout = New System.Windows.Forms.Label()
        Me.txtZprava = New System.Windows.Forms.TextBox()
        Me.txtPredmet = New System.Windows.Forms.TextBox()
        Me.lblSouborKratky = New System.Windows.Forms.Label()
        Me.lblSlozka = New System.Windows.Forms.Label()
        Me.pracuji = New System.Windows.Forms.PictureBox()
        Me.cmdStorno = New System.Windows.Forms.Button()
        Me.cmdMail = New System.Windows.Forms.Button()
        CType(Me.pracuji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblVelikost
        '
        Me.lblVelikost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVelikost.ForeColor = System.Drawing.Color.Navy
        Me.lblVelikost.Location = New System.Drawing.Point(16, 30)
        Me.lblVelikost.Name = "lblVelikost"
        Me.lblVelikost.Size = New System.Drawing.Size(107, 22)
        Me.lblVelikost.TabIndex = 112
        Me.lblVelikost.Text = ".."
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Crimson
        Me.Label13.Location = New System.Drawing.Point(14, 414)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 22)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "**"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Crimson
        Me.Label12.Location = New System.Drawing.Point(400, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 22)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "**"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(16, 472)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(453, 18)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Uživ. jméno a heslo se někdy zadávat nemusí a zprávy odcházejí rychleji."
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(16, 454)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(356, 18)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Uživ. jméno: např. info@firma.example"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(16, 436)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(356, 18)
        Me.Label9.TabIndex = 107
        Me.Label9.Text = "SMTP: např. smtp.upcmail.cz"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(16, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 22)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Kopie"
        '
        'txtKopie
        '
        Me.txtKopie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKopie.Location = New System.Drawing.Point(132, 110)
        Me.txtKopie.Name = "txtKopie"
        Me.txtKopie.Size = New System.Drawing.Size(240, 20)
        Me.txtKopie.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(16, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 22)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Pro"
        '
        'txtPRO
        '
        Me.txtPRO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPRO.Location = New System.Drawing.Point(132, 82)
        Me.txtPRO.Name = "txtPRO"
        Me.txtPRO.Size = New System.Drawing.Size(240, 20)
        Me.txtPRO.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(16, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 22)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Od"
        '
        'txtOD
        '
        Me.txtOD.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOD.Location = New System.Drawing.Point(132, 54)
        Me.txtOD.Name = "txtOD"
        Me.txtOD.Size = New System.Drawing.Size(240, 20)
        Me.txtOD.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(384, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 22)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "Heslo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtHeslo
        '
        Me.txtHeslo.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtHeslo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtHeslo.Location = New System.Drawing.Point(498, 110)
        Me.txtHeslo.Name = "txtHeslo"
        Me.txtHeslo.Size = New System.Drawing.Size(202, 20)
        Me.txtHeslo.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(384, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 22)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Uživ. jméno"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUzivatel
        '
        Me.txtUzivatel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUzivatel.Location = New System.Drawing.Point(498, 82)
        Me.txtUzivatel.Name = "txtUzivatel"
        Me.txtUzivatel.Size = New System.Drawing.Size(202, 20)
        Me.txtUzivatel.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(384, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 22)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "SMTP"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSMTP
        '
        Me.txtSMTP.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSMTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSMTP.Location = New System.Drawing.Point(498, 54)
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Size = New System.Drawing.Size(202, 20)
        Me.txtSMTP.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(16, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 22)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Soubor"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(16, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 22)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Zpráva"
        '
        'lblPripomenout
        '
        Me.lblPripomenout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPripomenout.ForeColor = System.Drawing.Color.Navy
        Me.lblPripomenout.Location = New System.Drawing.Point(16, 139)
        Me.lblPripomenout.Name = "lblPripomenout"
        Me.lblPripomenout.Size = New System.Drawing.Size(107, 22)
        Me.lblPripomenout.TabIndex = 97
        Me.lblPripomenout.Text = "Předmět"
        '
        'txtZprava
        '
        Me.txtZprava.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZprava.Location = New System.Drawing.Point(132, 166)
        Me.txtZprava.Multiline = True
        Me.txtZprava.Name = "txtZprava"
        Me.txtZprava.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZprava.Size = New System.Drawing.Size(568, 249)
        Me.txtZprava.TabIndex = 3
        '
        'txtPredmet
        '
        Me.txtPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPredmet.Location = New System.Drawing.Point(132, 138)
        Me.txtPredmet.Name = "txtPredmet"
        Me.txtPredmet.Size = New System.Drawing.Size(568, 20)
        Me.txtPredmet.TabIndex = 2
        '
        'lblSouborKratky
        '
        Me.lblSouborKratky.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSouborKratky.ForeColor = System.Drawing.Color.Blue
        Me.lblSouborKratky.Location = New System.Drawing.Point(129, 30)
        Me.lblSouborKratky.Name = "lblSouborKratky"
        Me.lblSouborKratky.Size = New System.Drawing.Size(571, 20)
        Me.lblSouborKratky.TabIndex = 96
        '
        'lblSlozka
        '
        Me.lblSlozka.ForeColor = System.Drawing.Color.Gray
        Me.lblSlozka.Location = New System.Drawing.Point(129, 13)
        Me.lblSlozka.Name = "lblSlozka"
        Me.lblSlozka.Size = New System.Drawing.Size(571, 22)
        Me.lblSlozka.TabIndex = 95
        '
        'pracuji
        '
        Me.pracuji.Image = My.Resources.Resources.pracuji
        Me.pracuji.Location = New System.Drawing.Point(475, 436)
        Me.pracuji.Name = "pracuji"
        Me.pracuji.Size = New System.Drawing.Size(53, 54)
        Me.pracuji.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pracuji.TabIndex = 106
        Me.pracuji.TabStop = False
        Me.pracuji.Visible = False
        '
        'cmdStorno
        '
        Me.cmdStorno.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStorno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdStorno.Image = My.Resources.Resources.stop2
        Me.cmdStorno.Location = New System.Drawing.Point(544, 429)
        Me.cmdStorno.Name = "cmdStorno"
        Me.cmdStorno.Size = New System.Drawing.Size(75, 61)
        Me.cmdStorno.TabIndex = 5
        Me.cmdStorno.Text = "STORNO"
        Me.cmdStorno.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdStorno.UseVisualStyleBackColor = True
        '
        'cmdMail
        '
        Me.cmdMail.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdMail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdMail.Image = My.Resources.Resources.mail
        Me.cmdMail.Location = New System.Drawing.Point(625, 429)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.Size = New System.Drawing.Size(75, 61)
        Me.cmdMail.TabIndex = 4
        Me.cmdMail.Text = "Odešli MAIL"
        Me.cmdMail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMail.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(714, 501)
        Me.Controls.Add(Me.lblVelikost)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.pracuji)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtKopie)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPRO)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtOD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtHeslo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtUzivatel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSMTP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPripomenout)
        Me.Controls.Add(Me.txtZprava)
        Me.Controls.Add(Me.txtPredmet)
        Me.Controls.Add(Me.lblSouborKratky)
        Me.Controls.Add(Me.lblSlozka)
        Me.Controls.Add(Me.cmdStorno)
        Me.Controls.Add(Me.cmdMail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odeslání E-MAILu"
        CType(Me.pracuji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVelikost As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pracuji As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKopie As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPRO As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOD As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtHeslo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUzivatel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPripomenout As System.Windows.Forms.Label
    Friend WithEvents txtZprava As System.Windows.Forms.TextBox
    Friend WithEvents txtPredmet As System.Windows.Forms.TextBox
    Friend WithEvents lblSouborKratky As System.Windows.Forms.Label
    Friend WithEvents lblSlozka As System.Windows.Forms.Label
    Friend WithEvents cmdStorno As System.Windows.Forms.Button
    Friend WithEvents cmdMail As System.Windows.Forms.Button
End Class
