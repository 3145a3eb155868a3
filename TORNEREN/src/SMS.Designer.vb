<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMS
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
        Me.gnd = New System.Windows.Forms.Button()
        Me.ka = New System.Windows.Forms.TextBox()
        Me.si = New System.Windows.Forms.TextBox()
        Me.kn = New System.Windows.Forms.TextBox()
        Me.no = New System.Windows.Forms.TextBox()
        Me.org = New System.Windows.Forms.TextBox()
        Me.msj = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cvp = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'gnd
        '
        Me.gnd.Location = New System.Drawing.Point(63, 179)
        Me.gnd.Name = "gnd"
        Me.gnd.Size = New System.Drawing.Size(115, 23)
        Me.gnd.TabIndex = 0
        Me.gnd.Text = "Gönder"
        Me.gnd.UseVisualStyleBackColor = True
        '
        'ka
        '
        Me.ka.Location = New System.Drawing.Point(12, 31)
        Me.ka.Name = "ka"
        Me.ka.Size = New System.Drawing.Size(63, 20)
        Me.ka.TabIndex = 1
        '
        'si
        '
        Me.si.Location = New System.Drawing.Point(81, 31)
        Me.si.Name = "si"
        Me.si.Size = New System.Drawing.Size(63, 20)
        Me.si.TabIndex = 2
        '
        'kn
        '
        Me.kn.Location = New System.Drawing.Point(150, 31)
        Me.kn.Name = "kn"
        Me.kn.Size = New System.Drawing.Size(68, 20)
        Me.kn.TabIndex = 3
        '
        'no
        '
        Me.no.Location = New System.Drawing.Point(118, 84)
        Me.no.Name = "no"
        Me.no.Size = New System.Drawing.Size(100, 20)
        Me.no.TabIndex = 4
        '
        'org
        '
        Me.org.Location = New System.Drawing.Point(12, 84)
        Me.org.Name = "org"
        Me.org.Size = New System.Drawing.Size(100, 20)
        Me.org.TabIndex = 5
        '
        'msj
        '
        Me.msj.Location = New System.Drawing.Point(12, 125)
        Me.msj.Name = "msj"
        Me.msj.Size = New System.Drawing.Size(206, 48)
        Me.msj.TabIndex = 6
        Me.msj.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "K.Adı"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(78, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Şifre"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(147, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "K.No"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Orjinatör"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(115, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Numara"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Mesaj"
        '
        'cvp
        '
        Me.cvp.Location = New System.Drawing.Point(12, 208)
        Me.cvp.Name = "cvp"
        Me.cvp.Size = New System.Drawing.Size(206, 39)
        Me.cvp.TabIndex = 13
        Me.cvp.Text = ""
        '
        'SMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(228, 259)
        Me.Controls.Add(Me.cvp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.msj)
        Me.Controls.Add(Me.org)
        Me.Controls.Add(Me.no)
        Me.Controls.Add(Me.kn)
        Me.Controls.Add(Me.si)
        Me.Controls.Add(Me.ka)
        Me.Controls.Add(Me.gnd)
        Me.Name = "SMS"
        Me.Text = "ÖZTEK SMS vbnet gönderici"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gnd As System.Windows.Forms.Button
    Friend WithEvents ka As System.Windows.Forms.TextBox
    Friend WithEvents si As System.Windows.Forms.TextBox
    Friend WithEvents kn As System.Windows.Forms.TextBox
    Friend WithEvents no As System.Windows.Forms.TextBox
    Friend WithEvents org As System.Windows.Forms.TextBox
    Friend WithEvents msj As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cvp As System.Windows.Forms.RichTextBox

End Class
