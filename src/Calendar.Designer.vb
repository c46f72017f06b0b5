<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Calendar
    Inherits VBLibrary.VB6Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Calendar))
        Me.CRCalendar1 = New CRCldar80.CRCalendar()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.cmdSpinDir2 = New VBLibrary.VB6CommandButton()
        Me.cmdSpinEsq2 = New VBLibrary.VB6CommandButton()
        Me.cmdSpinDir1 = New VBLibrary.VB6CommandButton()
        Me.cmdSpinEsq1 = New VBLibrary.VB6CommandButton()
        Me.txData = New VBLibrary.VB6MaskEdBox()
        Me.txDiaSemana = New VBLibrary.VB6TextBox()
        Me.txDia = New VBLibrary.VB6TextBox()
        Me.txMes = New VBLibrary.VB6TextBox()
        Me.txAno = New VBLibrary.VB6TextBox()
        Me.Cancel = New VBLibrary.VB6CommandButton()
        Me.Ok = New VBLibrary.VB6CommandButton()
        Me.lblDiasNoMes = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        CType(Me.CRCalendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CRCalendar1
        '
        Me.CRCalendar1.Ano = CShort(2020)
        Me.CRCalendar1.BackColor = System.Drawing.SystemColors.Control
        Me.CRCalendar1.Data = "15/04/2020"
        Me.CRCalendar1.Dia = CShort(15)
        Me.CRCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRCalendar1.Location = New System.Drawing.Point(220, 64)
        Me.CRCalendar1.Mes = CShort(4)
        Me.CRCalendar1.Name = "CRCalendar1"
        Me.CRCalendar1.Size = New System.Drawing.Size(182, 206)
        Me.CRCalendar1.TabIndex = 19
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label6)
        Me.Picture1.Controls.Add(Me.Label7)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(416, 49)
        Me.Picture1.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Calendário Universal"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(20, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(359, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Permite consultar o calendário universal e retornar a data para o aplicativo."
        '
        'cmdSpinDir2
        '
        Me.cmdSpinDir2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpinDir2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpinDir2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSpinDir2.Location = New System.Drawing.Point(132, 119)
        Me.cmdSpinDir2.Name = "cmdSpinDir2"
        Me.cmdSpinDir2.Size = New System.Drawing.Size(19, 22)
        Me.cmdSpinDir2.TabIndex = 15
        Me.cmdSpinDir2.Text = ">"
        Me.cmdSpinDir2.UseVisualStyleBackColor = False
        '
        'cmdSpinEsq2
        '
        Me.cmdSpinEsq2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpinEsq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpinEsq2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSpinEsq2.Location = New System.Drawing.Point(112, 119)
        Me.cmdSpinEsq2.Name = "cmdSpinEsq2"
        Me.cmdSpinEsq2.Size = New System.Drawing.Size(19, 22)
        Me.cmdSpinEsq2.TabIndex = 14
        Me.cmdSpinEsq2.Text = "<"
        Me.cmdSpinEsq2.UseVisualStyleBackColor = False
        '
        'cmdSpinDir1
        '
        Me.cmdSpinDir1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpinDir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpinDir1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSpinDir1.Location = New System.Drawing.Point(132, 95)
        Me.cmdSpinDir1.Name = "cmdSpinDir1"
        Me.cmdSpinDir1.Size = New System.Drawing.Size(19, 22)
        Me.cmdSpinDir1.TabIndex = 13
        Me.cmdSpinDir1.Text = ">"
        Me.cmdSpinDir1.UseVisualStyleBackColor = False
        '
        'cmdSpinEsq1
        '
        Me.cmdSpinEsq1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpinEsq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpinEsq1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSpinEsq1.Location = New System.Drawing.Point(112, 95)
        Me.cmdSpinEsq1.Name = "cmdSpinEsq1"
        Me.cmdSpinEsq1.Size = New System.Drawing.Size(19, 22)
        Me.cmdSpinEsq1.TabIndex = 12
        Me.cmdSpinEsq1.Text = "<"
        Me.cmdSpinEsq1.UseVisualStyleBackColor = False
        '
        'txData
        '
        Me.txData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txData.Format = "dd/mm/yyyy"
        Me.txData.HidePromptOnLeave = True
        Me.txData.Location = New System.Drawing.Point(20, 64)
        Me.txData.Mask = "##/##/####"
        Me.txData.Name = "txData"
        Me.txData.ResetOnPrompt = False
        Me.txData.ResetOnSpace = False
        Me.txData.Size = New System.Drawing.Size(81, 20)
        Me.txData.TabIndex = 11
        Me.txData.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txDiaSemana
        '
        Me.txDiaSemana.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiaSemana.Location = New System.Drawing.Point(108, 64)
        Me.txDiaSemana.Name = "txDiaSemana"
        Me.txDiaSemana.Size = New System.Drawing.Size(89, 20)
        Me.txDiaSemana.TabIndex = 10
        Me.txDiaSemana.TabStop = False
        '
        'txDia
        '
        Me.txDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDia.Location = New System.Drawing.Point(52, 144)
        Me.txDia.Name = "txDia"
        Me.txDia.Size = New System.Drawing.Size(53, 20)
        Me.txDia.TabIndex = 6
        '
        'txMes
        '
        Me.txMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMes.Location = New System.Drawing.Point(52, 120)
        Me.txMes.Name = "txMes"
        Me.txMes.Size = New System.Drawing.Size(53, 20)
        Me.txMes.TabIndex = 4
        '
        'txAno
        '
        Me.txAno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txAno.Location = New System.Drawing.Point(52, 96)
        Me.txAno.Name = "txAno"
        Me.txAno.Size = New System.Drawing.Size(53, 20)
        Me.txAno.TabIndex = 3
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(108, 232)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(73, 22)
        Me.Cancel.TabIndex = 1
        Me.Cancel.Text = "Cancela"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Control
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ok.Location = New System.Drawing.Point(32, 232)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(73, 22)
        Me.Ok.TabIndex = 0
        Me.Ok.Text = "&Sai"
        Me.Ok.UseVisualStyleBackColor = False
        '
        'lblDiasNoMes
        '
        Me.lblDiasNoMes.AutoSize = True
        Me.lblDiasNoMes.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiasNoMes.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblDiasNoMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiasNoMes.ForeColor = System.Drawing.Color.Blue
        Me.lblDiasNoMes.Location = New System.Drawing.Point(88, 176)
        Me.lblDiasNoMes.Name = "lblDiasNoMes"
        Me.lblDiasNoMes.Size = New System.Drawing.Size(2, 15)
        Me.lblDiasNoMes.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(20, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Dias no Mes:"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(20, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Dia"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(20, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Mês"
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(20, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Ano"
        '
        'Calendar
        '
        Me.AcceptButton = Me.Ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(416, 281)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.CRCalendar1)
        Me.Controls.Add(Me.cmdSpinDir2)
        Me.Controls.Add(Me.cmdSpinEsq2)
        Me.Controls.Add(Me.cmdSpinDir1)
        Me.Controls.Add(Me.cmdSpinEsq1)
        Me.Controls.Add(Me.txData)
        Me.Controls.Add(Me.txDiaSemana)
        Me.Controls.Add(Me.txDia)
        Me.Controls.Add(Me.txMes)
        Me.Controls.Add(Me.txAno)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.lblDiasNoMes)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(125, 88)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "Calendar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Calendário"
        CType(Me.CRCalendar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CRCalendar1 As CRCldar80.CRCalendar
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents cmdSpinDir2 As VBLibrary.VB6CommandButton
    Public WithEvents cmdSpinEsq2 As VBLibrary.VB6CommandButton
    Public WithEvents cmdSpinDir1 As VBLibrary.VB6CommandButton
    Public WithEvents cmdSpinEsq1 As VBLibrary.VB6CommandButton
    Public WithEvents txData As VBLibrary.VB6MaskEdBox
    Public WithEvents txDiaSemana As VBLibrary.VB6TextBox
    Public WithEvents txDia As VBLibrary.VB6TextBox
    Public WithEvents txMes As VBLibrary.VB6TextBox
    Public WithEvents txAno As VBLibrary.VB6TextBox
    Public WithEvents Cancel As VBLibrary.VB6CommandButton
    Public WithEvents Ok As VBLibrary.VB6CommandButton
    Public WithEvents lblDiasNoMes As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
End Class
