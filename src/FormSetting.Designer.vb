<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetting
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSetting))
        Me.LabelPLC = New System.Windows.Forms.Label()
        Me.LabelAddressPLC = New System.Windows.Forms.Label()
        Me.TextBoxPLCIp = New System.Windows.Forms.TextBox()
        Me.TextBoxPLCRack = New System.Windows.Forms.TextBox()
        Me.LabelPLCRack = New System.Windows.Forms.Label()
        Me.TextBoxPLCSlot = New System.Windows.Forms.TextBox()
        Me.LabelPLCSlot = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxDBComm = New System.Windows.Forms.TextBox()
        Me.LabelDBComm = New System.Windows.Forms.Label()
        Me.TextBoxLettQrIP = New System.Windows.Forms.TextBox()
        Me.LabelAddressLettoreQR = New System.Windows.Forms.Label()
        Me.LabelLettoreQR = New System.Windows.Forms.Label()
        Me.CheckBoxResCount = New System.Windows.Forms.CheckBox()
        Me.LabelResetCount = New System.Windows.Forms.Label()
        Me.LabelLogRec = New System.Windows.Forms.Label()
        Me.CheckBoxLogRec = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'LabelPLC
        '
        Me.LabelPLC.AutoSize = True
        Me.LabelPLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPLC.Location = New System.Drawing.Point(12, 19)
        Me.LabelPLC.Name = "LabelPLC"
        Me.LabelPLC.Size = New System.Drawing.Size(156, 20)
        Me.LabelPLC.TabIndex = 0
        Me.LabelPLC.Text = "Parametri PLC S7:"
        '
        'LabelAddressPLC
        '
        Me.LabelAddressPLC.AutoSize = True
        Me.LabelAddressPLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddressPLC.Location = New System.Drawing.Point(12, 44)
        Me.LabelAddressPLC.Name = "LabelAddressPLC"
        Me.LabelAddressPLC.Size = New System.Drawing.Size(104, 20)
        Me.LabelAddressPLC.TabIndex = 1
        Me.LabelAddressPLC.Text = "Indirizzo IP:"
        '
        'TextBoxPLCIp
        '
        Me.TextBoxPLCIp.Location = New System.Drawing.Point(122, 44)
        Me.TextBoxPLCIp.Name = "TextBoxPLCIp"
        Me.TextBoxPLCIp.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPLCIp.TabIndex = 2
        '
        'TextBoxPLCRack
        '
        Me.TextBoxPLCRack.Location = New System.Drawing.Point(281, 44)
        Me.TextBoxPLCRack.Name = "TextBoxPLCRack"
        Me.TextBoxPLCRack.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxPLCRack.TabIndex = 4
        '
        'LabelPLCRack
        '
        Me.LabelPLCRack.AutoSize = True
        Me.LabelPLCRack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPLCRack.Location = New System.Drawing.Point(225, 44)
        Me.LabelPLCRack.Name = "LabelPLCRack"
        Me.LabelPLCRack.Size = New System.Drawing.Size(55, 20)
        Me.LabelPLCRack.TabIndex = 3
        Me.LabelPLCRack.Text = "Rack:"
        '
        'TextBoxPLCSlot
        '
        Me.TextBoxPLCSlot.Location = New System.Drawing.Point(367, 44)
        Me.TextBoxPLCSlot.Name = "TextBoxPLCSlot"
        Me.TextBoxPLCSlot.Size = New System.Drawing.Size(34, 20)
        Me.TextBoxPLCSlot.TabIndex = 6
        '
        'LabelPLCSlot
        '
        Me.LabelPLCSlot.AutoSize = True
        Me.LabelPLCSlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPLCSlot.Location = New System.Drawing.Point(320, 44)
        Me.LabelPLCSlot.Name = "LabelPLCSlot"
        Me.LabelPLCSlot.Size = New System.Drawing.Size(46, 20)
        Me.LabelPLCSlot.TabIndex = 5
        Me.LabelPLCSlot.Text = "Slot:"
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(472, 309)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(100, 40)
        Me.ButtonSave.TabIndex = 7
        Me.ButtonSave.Text = "Salva"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextBoxDBComm
        '
        Me.TextBoxDBComm.Location = New System.Drawing.Point(521, 44)
        Me.TextBoxDBComm.Name = "TextBoxDBComm"
        Me.TextBoxDBComm.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxDBComm.TabIndex = 9
        '
        'LabelDBComm
        '
        Me.LabelDBComm.AutoSize = True
        Me.LabelDBComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDBComm.Location = New System.Drawing.Point(426, 44)
        Me.LabelDBComm.Name = "LabelDBComm"
        Me.LabelDBComm.Size = New System.Drawing.Size(94, 20)
        Me.LabelDBComm.TabIndex = 8
        Me.LabelDBComm.Text = "DB Comm:"
        '
        'TextBoxLettQrIP
        '
        Me.TextBoxLettQrIP.Location = New System.Drawing.Point(122, 105)
        Me.TextBoxLettQrIP.Name = "TextBoxLettQrIP"
        Me.TextBoxLettQrIP.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxLettQrIP.TabIndex = 12
        '
        'LabelAddressLettoreQR
        '
        Me.LabelAddressLettoreQR.AutoSize = True
        Me.LabelAddressLettoreQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddressLettoreQR.Location = New System.Drawing.Point(12, 105)
        Me.LabelAddressLettoreQR.Name = "LabelAddressLettoreQR"
        Me.LabelAddressLettoreQR.Size = New System.Drawing.Size(104, 20)
        Me.LabelAddressLettoreQR.TabIndex = 11
        Me.LabelAddressLettoreQR.Text = "Indirizzo IP:"
        '
        'LabelLettoreQR
        '
        Me.LabelLettoreQR.AutoSize = True
        Me.LabelLettoreQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLettoreQR.Location = New System.Drawing.Point(12, 80)
        Me.LabelLettoreQR.Name = "LabelLettoreQR"
        Me.LabelLettoreQR.Size = New System.Drawing.Size(185, 20)
        Me.LabelLettoreQR.TabIndex = 10
        Me.LabelLettoreQR.Text = "Parametri Lettore QR:"
        '
        'CheckBoxResCount
        '
        Me.CheckBoxResCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxResCount.Location = New System.Drawing.Point(258, 145)
        Me.CheckBoxResCount.Name = "CheckBoxResCount"
        Me.CheckBoxResCount.Size = New System.Drawing.Size(33, 24)
        Me.CheckBoxResCount.TabIndex = 16
        Me.CheckBoxResCount.UseVisualStyleBackColor = True
        '
        'LabelResetCount
        '
        Me.LabelResetCount.AutoSize = True
        Me.LabelResetCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResetCount.Location = New System.Drawing.Point(12, 145)
        Me.LabelResetCount.Name = "LabelResetCount"
        Me.LabelResetCount.Size = New System.Drawing.Size(240, 20)
        Me.LabelResetCount.TabIndex = 17
        Me.LabelResetCount.Text = "Reset Contatori Inizio Turno:"
        '
        'LabelLogRec
        '
        Me.LabelLogRec.AutoSize = True
        Me.LabelLogRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogRec.Location = New System.Drawing.Point(320, 145)
        Me.LabelLogRec.Name = "LabelLogRec"
        Me.LabelLogRec.Size = New System.Drawing.Size(117, 20)
        Me.LabelLogRec.TabIndex = 19
        Me.LabelLogRec.Text = "Registra Log:"
        '
        'CheckBoxLogRec
        '
        Me.CheckBoxLogRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxLogRec.Location = New System.Drawing.Point(443, 145)
        Me.CheckBoxLogRec.Name = "CheckBoxLogRec"
        Me.CheckBoxLogRec.Size = New System.Drawing.Size(21, 24)
        Me.CheckBoxLogRec.TabIndex = 18
        Me.CheckBoxLogRec.UseVisualStyleBackColor = True
        '
        'FormSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.LabelLogRec)
        Me.Controls.Add(Me.CheckBoxLogRec)
        Me.Controls.Add(Me.LabelResetCount)
        Me.Controls.Add(Me.CheckBoxResCount)
        Me.Controls.Add(Me.TextBoxLettQrIP)
        Me.Controls.Add(Me.LabelAddressLettoreQR)
        Me.Controls.Add(Me.LabelLettoreQR)
        Me.Controls.Add(Me.TextBoxDBComm)
        Me.Controls.Add(Me.LabelDBComm)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.TextBoxPLCSlot)
        Me.Controls.Add(Me.LabelPLCSlot)
        Me.Controls.Add(Me.TextBoxPLCRack)
        Me.Controls.Add(Me.LabelPLCRack)
        Me.Controls.Add(Me.TextBoxPLCIp)
        Me.Controls.Add(Me.LabelAddressPLC)
        Me.Controls.Add(Me.LabelPLC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSetting"
        Me.Text = "Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPLC As System.Windows.Forms.Label
    Friend WithEvents LabelAddressPLC As System.Windows.Forms.Label
    Friend WithEvents TextBoxPLCIp As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPLCRack As System.Windows.Forms.TextBox
    Friend WithEvents LabelPLCRack As System.Windows.Forms.Label
    Friend WithEvents TextBoxPLCSlot As System.Windows.Forms.TextBox
    Friend WithEvents LabelPLCSlot As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxDBComm As System.Windows.Forms.TextBox
    Friend WithEvents LabelDBComm As System.Windows.Forms.Label

    Friend WithEvents TextBoxLettQrIP As System.Windows.Forms.TextBox
    Friend WithEvents LabelAddressLettoreQR As System.Windows.Forms.Label
    Friend WithEvents LabelLettoreQR As System.Windows.Forms.Label

    Friend WithEvents CheckBoxResCount As System.Windows.Forms.CheckBox
    Friend WithEvents LabelResetCount As System.Windows.Forms.Label

    Friend WithEvents LabelLogRec As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLogRec As System.Windows.Forms.CheckBox
End Class
