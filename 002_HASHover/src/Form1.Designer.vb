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
        Me.cmdNajdi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSoubor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdCopySHA1 = New System.Windows.Forms.Button()
        Me.cmdCopySHA256 = New System.Windows.Forms.Button()
        Me.cmdCopyMD5 = New System.Windows.Forms.Button()
        Me.lblSHA1 = New System.Windows.Forms.Label()
        Me.lblSHA256 = New System.Windows.Forms.Label()
        Me.lblMD5 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'cmdNajdi
        '
        Me.cmdNajdi.Location = New System.Drawing.Point(658, 17)
        Me.cmdNajdi.Name = "cmdNajdi"
        Me.cmdNajdi.Size = New System.Drawing.Size(68, 26)
        Me.cmdNajdi.TabIndex = 0
        Me.cmdNajdi.Text = "Najdi"
        Me.cmdNajdi.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Soubor:"
        '
        'lblSoubor
        '
        Me.lblSoubor.Location = New System.Drawing.Point(62, 24)
        Me.lblSoubor.Name = "lblSoubor"
        Me.lblSoubor.Size = New System.Drawing.Size(578, 19)
        Me.lblSoubor.TabIndex = 2
        Me.lblSoubor.Text = "..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "SHA1:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "SHA256:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 19)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "MD5:"
        '
        'cmdCopySHA1
        '
        Me.cmdCopySHA1.Location = New System.Drawing.Point(658, 56)
        Me.cmdCopySHA1.Name = "cmdCopySHA1"
        Me.cmdCopySHA1.Size = New System.Drawing.Size(68, 26)
        Me.cmdCopySHA1.TabIndex = 6
        Me.cmdCopySHA1.Text = "Kopíruj"
        Me.cmdCopySHA1.UseVisualStyleBackColor = True
        '
        'cmdCopySHA256
        '
        Me.cmdCopySHA256.Location = New System.Drawing.Point(658, 95)
        Me.cmdCopySHA256.Name = "cmdCopySHA256"
        Me.cmdCopySHA256.Size = New System.Drawing.Size(68, 26)
        Me.cmdCopySHA256.TabIndex = 7
        Me.cmdCopySHA256.Text = "Kopíruj"
        Me.cmdCopySHA256.UseVisualStyleBackColor = True
        '
        'cmdCopyMD5
        '
        Me.cmdCopyMD5.Location = New System.Drawing.Point(658, 134)
        Me.cmdCopyMD5.Name = "cmdCopyMD5"
        Me.cmdCopyMD5.Size = New System.Drawing.Size(68, 26)
        Me.cmdCopyMD5.TabIndex = 8
        Me.cmdCopyMD5.Text = "Kopíruj"
        Me.cmdCopyMD5.UseVisualStyleBackColor = True
        '
        'lblSHA1
        '
        Me.lblSHA1.Location = New System.Drawing.Point(62, 63)
        Me.lblSHA1.Name = "lblSHA1"
        Me.lblSHA1.Size = New System.Drawing.Size(578, 19)
        Me.lblSHA1.TabIndex = 9
        Me.lblSHA1.Text = "..."
        '
        'lblSHA256
        '
        Me.lblSHA256.Location = New System.Drawing.Point(62, 102)
        Me.lblSHA256.Name = "lblSHA256"
        Me.lblSHA256.Size = New System.Drawing.Size(578, 19)
        Me.lblSHA256.TabIndex = 10
        Me.lblSHA256.Text = "..."
        '
        'lblMD5
        '
        Me.lblMD5.Location = New System.Drawing.Point(62, 141)
        Me.lblMD5.Name = "lblMD5"
        Me.lblMD5.Size = New System.Drawing.Size(578, 19)
        Me.lblMD5.TabIndex = 11
        Me.lblMD5.Text = "..."
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.HASHover.My.Resources.Resources.otisk1
        Me.ClientSize = New System.Drawing.Size(745, 182)
        Me.Controls.Add(Me.lblMD5)
        Me.Controls.Add(Me.lblSHA256)
        Me.Controls.Add(Me.lblSHA1)
        Me.Controls.Add(Me.cmdCopyMD5)
        Me.Controls.Add(Me.cmdCopySHA256)
        Me.Controls.Add(Me.cmdCopySHA1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblSoubor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdNajdi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HASH souboru"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNajdi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSoubor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdCopySHA1 As System.Windows.Forms.Button
    Friend WithEvents cmdCopySHA256 As System.Windows.Forms.Button
    Friend WithEvents cmdCopyMD5 As System.Windows.Forms.Button
    Friend WithEvents lblSHA1 As System.Windows.Forms.Label
    Friend WithEvents lblSHA256 As System.Windows.Forms.Label
    Friend WithEvents lblMD5 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog

End Class
