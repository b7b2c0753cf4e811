<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegisterApplication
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegisterApplication))
        Me.lblStep1Details = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.btnCopySerialToClipboard = New System.Windows.Forms.Button()
        Me.btnGetSerialNumber = New System.Windows.Forms.Button()
        Me.lblStep2Details = New System.Windows.Forms.Label()
        Me.lblStep5Details = New System.Windows.Forms.Label()
        Me.txtRegistrationCode = New System.Windows.Forms.TextBox()
        Me.lblRegistrationCode = New System.Windows.Forms.Label()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.lblStep4Details = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblStep1 = New System.Windows.Forms.Label()
        Me.lblStep2 = New System.Windows.Forms.Label()
        Me.lblStep3 = New System.Windows.Forms.Label()
        Me.lblStep4 = New System.Windows.Forms.Label()
        Me.lblStep5 = New System.Windows.Forms.Label()
        Me.lblStep6 = New System.Windows.Forms.Label()
        Me.lblStep6Details = New System.Windows.Forms.Label()
        Me.lnkURL = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStep1Details
        '
        Me.lblStep1Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1Details.Location = New System.Drawing.Point(42, 241)
        Me.lblStep1Details.Name = "lblStep1Details"
        Me.lblStep1Details.Size = New System.Drawing.Size(480, 44)
        Me.lblStep1Details.TabIndex = 0
        Me.lblStep1Details.Text = "Please enter your name and the email address you used when purchasing this softwa" &
    "re, and then click ""Get Serial Number"""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 286)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(186, 283)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(301, 22)
        Me.txtName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(129, 315)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Email:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(69, 388)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Serial Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(186, 312)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(382, 22)
        Me.txtEmail.TabIndex = 5
        '
        'txtSerial
        '
        Me.txtSerial.Enabled = False
        Me.txtSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerial.Location = New System.Drawing.Point(186, 385)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(290, 22)
        Me.txtSerial.TabIndex = 6
        '
        'btnCopySerialToClipboard
        '
        Me.btnCopySerialToClipboard.Location = New System.Drawing.Point(482, 384)
        Me.btnCopySerialToClipboard.Name = "btnCopySerialToClipboard"
        Me.btnCopySerialToClipboard.Size = New System.Drawing.Size(106, 25)
        Me.btnCopySerialToClipboard.TabIndex = 7
        Me.btnCopySerialToClipboard.Text = "Copy to Clipboard"
        Me.btnCopySerialToClipboard.UseVisualStyleBackColor = True
        Me.btnCopySerialToClipboard.Visible = False
        '
        'btnGetSerialNumber
        '
        Me.btnGetSerialNumber.Enabled = False
        Me.btnGetSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetSerialNumber.Location = New System.Drawing.Point(274, 345)
        Me.btnGetSerialNumber.Name = "btnGetSerialNumber"
        Me.btnGetSerialNumber.Size = New System.Drawing.Size(133, 32)
        Me.btnGetSerialNumber.TabIndex = 8
        Me.btnGetSerialNumber.Text = "Get Serial Number"
        Me.btnGetSerialNumber.UseVisualStyleBackColor = True
        '
        'lblStep2Details
        '
        Me.lblStep2Details.AutoSize = True
        Me.lblStep2Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Details.Location = New System.Drawing.Point(42, 420)
        Me.lblStep2Details.Name = "lblStep2Details"
        Me.lblStep2Details.Size = New System.Drawing.Size(151, 16)
        Me.lblStep2Details.TabIndex = 9
        Me.lblStep2Details.Text = "Click Copy to Clipboard."
        Me.lblStep2Details.Visible = False
        '
        'lblStep5Details
        '
        Me.lblStep5Details.AutoSize = True
        Me.lblStep5Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep5Details.Location = New System.Drawing.Point(42, 494)
        Me.lblStep5Details.Name = "lblStep5Details"
        Me.lblStep5Details.Size = New System.Drawing.Size(466, 16)
        Me.lblStep5Details.TabIndex = 10
        Me.lblStep5Details.Text = "Your request will be processed and a registration code will be emailed to you."
        Me.lblStep5Details.Visible = False
        '
        'txtRegistrationCode
        '
        Me.txtRegistrationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistrationCode.Location = New System.Drawing.Point(212, 543)
        Me.txtRegistrationCode.MaxLength = 39
        Me.txtRegistrationCode.Name = "txtRegistrationCode"
        Me.txtRegistrationCode.Size = New System.Drawing.Size(292, 22)
        Me.txtRegistrationCode.TabIndex = 12
        Me.txtRegistrationCode.Visible = False
        '
        'lblRegistrationCode
        '
        Me.lblRegistrationCode.AutoSize = True
        Me.lblRegistrationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationCode.Location = New System.Drawing.Point(69, 546)
        Me.lblRegistrationCode.Name = "lblRegistrationCode"
        Me.lblRegistrationCode.Size = New System.Drawing.Size(137, 16)
        Me.lblRegistrationCode.TabIndex = 11
        Me.lblRegistrationCode.Text = "Registration Code:"
        Me.lblRegistrationCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRegistrationCode.Visible = False
        '
        'btnRegister
        '
        Me.btnRegister.Enabled = False
        Me.btnRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(244, 576)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(193, 32)
        Me.btnRegister.TabIndex = 13
        Me.btnRegister.Text = "Register Application"
        Me.btnRegister.UseVisualStyleBackColor = True
        Me.btnRegister.Visible = False
        '
        'lblStep4Details
        '
        Me.lblStep4Details.AutoSize = True
        Me.lblStep4Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep4Details.Location = New System.Drawing.Point(42, 469)
        Me.lblStep4Details.Name = "lblStep4Details"
        Me.lblStep4Details.Size = New System.Drawing.Size(183, 16)
        Me.lblStep4Details.TabIndex = 15
        Me.lblStep4Details.Text = "Close this application for now."
        Me.lblStep4Details.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(240, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(12, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(656, 24)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Software Registration Required"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStep1
        '
        Me.lblStep1.AutoSize = True
        Me.lblStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Location = New System.Drawing.Point(16, 241)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(20, 16)
        Me.lblStep1.TabIndex = 18
        Me.lblStep1.Text = "1:"
        '
        'lblStep2
        '
        Me.lblStep2.AutoSize = True
        Me.lblStep2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2.Location = New System.Drawing.Point(16, 420)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(20, 16)
        Me.lblStep2.TabIndex = 19
        Me.lblStep2.Text = "2:"
        Me.lblStep2.Visible = False
        '
        'lblStep3
        '
        Me.lblStep3.AutoSize = True
        Me.lblStep3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3.Location = New System.Drawing.Point(16, 445)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(20, 16)
        Me.lblStep3.TabIndex = 20
        Me.lblStep3.Text = "3:"
        Me.lblStep3.Visible = False
        '
        'lblStep4
        '
        Me.lblStep4.AutoSize = True
        Me.lblStep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep4.Location = New System.Drawing.Point(16, 469)
        Me.lblStep4.Name = "lblStep4"
        Me.lblStep4.Size = New System.Drawing.Size(20, 16)
        Me.lblStep4.TabIndex = 22
        Me.lblStep4.Text = "4:"
        Me.lblStep4.Visible = False
        '
        'lblStep5
        '
        Me.lblStep5.AutoSize = True
        Me.lblStep5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep5.Location = New System.Drawing.Point(16, 494)
        Me.lblStep5.Name = "lblStep5"
        Me.lblStep5.Size = New System.Drawing.Size(20, 16)
        Me.lblStep5.TabIndex = 23
        Me.lblStep5.Text = "5:"
        Me.lblStep5.Visible = False
        '
        'lblStep6
        '
        Me.lblStep6.AutoSize = True
        Me.lblStep6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep6.Location = New System.Drawing.Point(16, 519)
        Me.lblStep6.Name = "lblStep6"
        Me.lblStep6.Size = New System.Drawing.Size(20, 16)
        Me.lblStep6.TabIndex = 24
        Me.lblStep6.Text = "6:"
        Me.lblStep6.Visible = False
        '
        'lblStep6Details
        '
        Me.lblStep6Details.AutoSize = True
        Me.lblStep6Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep6Details.Location = New System.Drawing.Point(42, 519)
        Me.lblStep6Details.Name = "lblStep6Details"
        Me.lblStep6Details.Size = New System.Drawing.Size(602, 16)
        Me.lblStep6Details.TabIndex = 25
        Me.lblStep6Details.Text = "Launch this application, enter the Registration Code in the box below, and click " &
    """Register Application"""
        Me.lblStep6Details.Visible = False
        '
        'lnkURL
        '
        Me.lnkURL.AutoSize = True
        Me.lnkURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lnkURL.Location = New System.Drawing.Point(42, 445)
        Me.lnkURL.Name = "lnkURL"
        Me.lnkURL.Size = New System.Drawing.Size(529, 16)
        Me.lnkURL.TabIndex = 27
        Me.lnkURL.TabStop = True
        Me.lnkURL.Text = "Click this link https://www.TelroRel.uk/ticklr/registration and follow the steps " &
    "on the page"
        '
        'frmRegisterApplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 621)
        Me.Controls.Add(Me.lnkURL)
        Me.Controls.Add(Me.lblStep6Details)
        Me.Controls.Add(Me.lblStep6)
        Me.Controls.Add(Me.lblStep5)
        Me.Controls.Add(Me.lblStep4)
        Me.Controls.Add(Me.lblStep3)
        Me.Controls.Add(Me.lblStep2)
        Me.Controls.Add(Me.lblStep1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblStep4Details)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.txtRegistrationCode)
        Me.Controls.Add(Me.lblRegistrationCode)
        Me.Controls.Add(Me.lblStep5Details)
        Me.Controls.Add(Me.lblStep2Details)
        Me.Controls.Add(Me.btnGetSerialNumber)
        Me.Controls.Add(Me.btnCopySerialToClipboard)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblStep1Details)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegisterApplication"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration Required - Ticklr by TelroRel UK"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStep1Details As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents txtSerial As TextBox
    Friend WithEvents btnCopySerialToClipboard As Button
    Friend WithEvents btnGetSerialNumber As Button
    Friend WithEvents lblStep2Details As Label
    Friend WithEvents lblStep5Details As Label
    Friend WithEvents txtRegistrationCode As TextBox
    Friend WithEvents lblRegistrationCode As Label
    Friend WithEvents btnRegister As Button
    Friend WithEvents lblStep4Details As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblStep1 As Label
    Friend WithEvents lblStep2 As Label
    Friend WithEvents lblStep3 As Label
    Friend WithEvents lblStep4 As Label
    Friend WithEvents lblStep5 As Label
    Friend WithEvents lblStep6 As Label
    Friend WithEvents lblStep6Details As Label
    Friend WithEvents lnkURL As LinkLabel
End Class
