<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSafewordKeyboard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSafewordKeyboard))
        Me.btnX = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnV = New System.Windows.Forms.Button()
        Me.btnB = New System.Windows.Forms.Button()
        Me.btnN = New System.Windows.Forms.Button()
        Me.btnM = New System.Windows.Forms.Button()
        Me.btnBackspace = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.btnS = New System.Windows.Forms.Button()
        Me.btnD = New System.Windows.Forms.Button()
        Me.btnF = New System.Windows.Forms.Button()
        Me.btnG = New System.Windows.Forms.Button()
        Me.btnH = New System.Windows.Forms.Button()
        Me.btnJ = New System.Windows.Forms.Button()
        Me.btnK = New System.Windows.Forms.Button()
        Me.btnL = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.btnW = New System.Windows.Forms.Button()
        Me.btnE = New System.Windows.Forms.Button()
        Me.btnR = New System.Windows.Forms.Button()
        Me.btnT = New System.Windows.Forms.Button()
        Me.btnY = New System.Windows.Forms.Button()
        Me.btnU = New System.Windows.Forms.Button()
        Me.btnI = New System.Windows.Forms.Button()
        Me.btnO = New System.Windows.Forms.Button()
        Me.btnP = New System.Windows.Forms.Button()
        Me.lblSelectedMinutes = New System.Windows.Forms.Label()
        Me.txtSafeword = New System.Windows.Forms.TextBox()
        Me.btnQ = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnX
        '
        Me.btnX.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnX.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnX.Location = New System.Drawing.Point(232, 215)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(82, 60)
        Me.btnX.TabIndex = 88
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnC.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnC.Location = New System.Drawing.Point(320, 215)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(82, 60)
        Me.btnC.TabIndex = 87
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = True
        '
        'btnV
        '
        Me.btnV.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnV.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnV.Location = New System.Drawing.Point(408, 215)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(82, 60)
        Me.btnV.TabIndex = 86
        Me.btnV.Text = "V"
        Me.btnV.UseVisualStyleBackColor = True
        '
        'btnB
        '
        Me.btnB.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnB.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnB.Location = New System.Drawing.Point(496, 215)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(82, 60)
        Me.btnB.TabIndex = 85
        Me.btnB.Text = "B"
        Me.btnB.UseVisualStyleBackColor = True
        '
        'btnN
        '
        Me.btnN.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnN.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnN.Location = New System.Drawing.Point(584, 215)
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(82, 60)
        Me.btnN.TabIndex = 84
        Me.btnN.Text = "N"
        Me.btnN.UseVisualStyleBackColor = True
        '
        'btnM
        '
        Me.btnM.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnM.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnM.Location = New System.Drawing.Point(672, 215)
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(82, 60)
        Me.btnM.TabIndex = 83
        Me.btnM.Text = "M"
        Me.btnM.UseVisualStyleBackColor = True
        '
        'btnBackspace
        '
        Me.btnBackspace.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnBackspace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackspace.Location = New System.Drawing.Point(794, 19)
        Me.btnBackspace.Name = "btnBackspace"
        Me.btnBackspace.Size = New System.Drawing.Size(93, 43)
        Me.btnBackspace.TabIndex = 82
        Me.btnBackspace.Text = "<< Back"
        Me.btnBackspace.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.btnClear.Location = New System.Drawing.Point(12, 242)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(82, 33)
        Me.btnClear.TabIndex = 81
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnSave.Font = New System.Drawing.Font("Wingdings", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSave.Location = New System.Drawing.Point(772, 215)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(114, 60)
        Me.btnSave.TabIndex = 80
        Me.btnSave.Text = "ü"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnZ
        '
        Me.btnZ.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnZ.Location = New System.Drawing.Point(144, 215)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(82, 60)
        Me.btnZ.TabIndex = 79
        Me.btnZ.Text = "Z"
        Me.btnZ.UseVisualStyleBackColor = True
        '
        'btnS
        '
        Me.btnS.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnS.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnS.Location = New System.Drawing.Point(144, 149)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(82, 60)
        Me.btnS.TabIndex = 78
        Me.btnS.Text = "S"
        Me.btnS.UseVisualStyleBackColor = True
        '
        'btnD
        '
        Me.btnD.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnD.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnD.Location = New System.Drawing.Point(232, 149)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(82, 60)
        Me.btnD.TabIndex = 77
        Me.btnD.Text = "D"
        Me.btnD.UseVisualStyleBackColor = True
        '
        'btnF
        '
        Me.btnF.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnF.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnF.Location = New System.Drawing.Point(320, 149)
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(82, 60)
        Me.btnF.TabIndex = 76
        Me.btnF.Text = "F"
        Me.btnF.UseVisualStyleBackColor = True
        '
        'btnG
        '
        Me.btnG.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnG.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnG.Location = New System.Drawing.Point(408, 149)
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(82, 60)
        Me.btnG.TabIndex = 75
        Me.btnG.Text = "G"
        Me.btnG.UseVisualStyleBackColor = True
        '
        'btnH
        '
        Me.btnH.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnH.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnH.Location = New System.Drawing.Point(496, 149)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(82, 60)
        Me.btnH.TabIndex = 74
        Me.btnH.Text = "H"
        Me.btnH.UseVisualStyleBackColor = True
        '
        'btnJ
        '
        Me.btnJ.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnJ.Location = New System.Drawing.Point(584, 149)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(82, 60)
        Me.btnJ.TabIndex = 73
        Me.btnJ.Text = "J"
        Me.btnJ.UseVisualStyleBackColor = True
        '
        'btnK
        '
        Me.btnK.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnK.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnK.Location = New System.Drawing.Point(672, 149)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(82, 60)
        Me.btnK.TabIndex = 72
        Me.btnK.Text = "K"
        Me.btnK.UseVisualStyleBackColor = True
        '
        'btnL
        '
        Me.btnL.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnL.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnL.Location = New System.Drawing.Point(760, 149)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(82, 60)
        Me.btnL.TabIndex = 71
        Me.btnL.Text = "L"
        Me.btnL.UseVisualStyleBackColor = True
        '
        'btnA
        '
        Me.btnA.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnA.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnA.Location = New System.Drawing.Point(56, 149)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(82, 60)
        Me.btnA.TabIndex = 70
        Me.btnA.Text = "A"
        Me.btnA.UseVisualStyleBackColor = True
        '
        'btnW
        '
        Me.btnW.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnW.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnW.Location = New System.Drawing.Point(100, 83)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(82, 60)
        Me.btnW.TabIndex = 69
        Me.btnW.Text = "W"
        Me.btnW.UseVisualStyleBackColor = True
        '
        'btnE
        '
        Me.btnE.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnE.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnE.Location = New System.Drawing.Point(188, 83)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(82, 60)
        Me.btnE.TabIndex = 68
        Me.btnE.Text = "E"
        Me.btnE.UseVisualStyleBackColor = True
        '
        'btnR
        '
        Me.btnR.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnR.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnR.Location = New System.Drawing.Point(276, 83)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(82, 60)
        Me.btnR.TabIndex = 67
        Me.btnR.Text = "R"
        Me.btnR.UseVisualStyleBackColor = True
        '
        'btnT
        '
        Me.btnT.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnT.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnT.Location = New System.Drawing.Point(364, 83)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(82, 60)
        Me.btnT.TabIndex = 66
        Me.btnT.Text = "T"
        Me.btnT.UseVisualStyleBackColor = True
        '
        'btnY
        '
        Me.btnY.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnY.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnY.Location = New System.Drawing.Point(452, 83)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(82, 60)
        Me.btnY.TabIndex = 65
        Me.btnY.Text = "Y"
        Me.btnY.UseVisualStyleBackColor = True
        '
        'btnU
        '
        Me.btnU.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnU.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnU.Location = New System.Drawing.Point(540, 83)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(82, 60)
        Me.btnU.TabIndex = 64
        Me.btnU.Text = "U"
        Me.btnU.UseVisualStyleBackColor = True
        '
        'btnI
        '
        Me.btnI.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnI.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnI.Location = New System.Drawing.Point(628, 83)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(82, 60)
        Me.btnI.TabIndex = 63
        Me.btnI.Text = "I"
        Me.btnI.UseVisualStyleBackColor = True
        '
        'btnO
        '
        Me.btnO.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnO.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnO.Location = New System.Drawing.Point(716, 83)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(82, 60)
        Me.btnO.TabIndex = 62
        Me.btnO.Text = "O"
        Me.btnO.UseVisualStyleBackColor = True
        '
        'btnP
        '
        Me.btnP.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnP.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnP.Location = New System.Drawing.Point(804, 83)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(82, 60)
        Me.btnP.TabIndex = 61
        Me.btnP.Text = "P"
        Me.btnP.UseVisualStyleBackColor = True
        '
        'lblSelectedMinutes
        '
        Me.lblSelectedMinutes.AutoSize = True
        Me.lblSelectedMinutes.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedMinutes.Location = New System.Drawing.Point(12, 22)
        Me.lblSelectedMinutes.Name = "lblSelectedMinutes"
        Me.lblSelectedMinutes.Size = New System.Drawing.Size(208, 36)
        Me.lblSelectedMinutes.TabIndex = 60
        Me.lblSelectedMinutes.Text = "Enter safeword:"
        '
        'txtSafeword
        '
        Me.txtSafeword.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSafeword.Location = New System.Drawing.Point(226, 19)
        Me.txtSafeword.MaxLength = 100
        Me.txtSafeword.Name = "txtSafeword"
        Me.txtSafeword.Size = New System.Drawing.Size(562, 43)
        Me.txtSafeword.TabIndex = 59
        '
        'btnQ
        '
        Me.btnQ.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.btnQ.Location = New System.Drawing.Point(12, 83)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(82, 60)
        Me.btnQ.TabIndex = 58
        Me.btnQ.Text = "Q"
        Me.btnQ.UseVisualStyleBackColor = True
        '
        'frmSafewordKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(899, 287)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnBackspace)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.lblSelectedMinutes)
        Me.Controls.Add(Me.txtSafeword)
        Me.Controls.Add(Me.btnQ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSafewordKeyboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter safeword - Ticklr by Sample Studio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnX As Button
    Friend WithEvents btnC As Button
    Friend WithEvents btnV As Button
    Friend WithEvents btnB As Button
    Friend WithEvents btnN As Button
    Friend WithEvents btnM As Button
    Friend WithEvents btnBackspace As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnZ As Button
    Friend WithEvents btnS As Button
    Friend WithEvents btnD As Button
    Friend WithEvents btnF As Button
    Friend WithEvents btnG As Button
    Friend WithEvents btnH As Button
    Friend WithEvents btnJ As Button
    Friend WithEvents btnK As Button
    Friend WithEvents btnL As Button
    Friend WithEvents btnA As Button
    Friend WithEvents btnW As Button
    Friend WithEvents btnE As Button
    Friend WithEvents btnR As Button
    Friend WithEvents btnT As Button
    Friend WithEvents btnY As Button
    Friend WithEvents btnU As Button
    Friend WithEvents btnI As Button
    Friend WithEvents btnO As Button
    Friend WithEvents btnP As Button
    Friend WithEvents lblSelectedMinutes As Label
    Friend WithEvents txtSafeword As TextBox
    Friend WithEvents btnQ As Button
End Class
