<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRemind
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRemind))
        Me.Check = New System.Windows.Forms.Timer(Me.components)
        Me.lTOD = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cMo = New System.Windows.Forms.CheckBox
        Me.cTu = New System.Windows.Forms.CheckBox
        Me.cWe = New System.Windows.Forms.CheckBox
        Me.cTh = New System.Windows.Forms.CheckBox
        Me.cFr = New System.Windows.Forms.CheckBox
        Me.cSa = New System.Windows.Forms.CheckBox
        Me.cSu = New System.Windows.Forms.CheckBox
        Me.tTime = New System.Windows.Forms.TextBox
        Me.tDes = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lMode = New System.Windows.Forms.Label
        Me.bClear = New System.Windows.Forms.Button
        Me.bEdit = New System.Windows.Forms.Button
        Me.bDelete = New System.Windows.Forms.Button
        Me.bEnd = New System.Windows.Forms.Button
        Me.Alert = New System.Windows.Forms.ListBox
        Me.bNewAlert = New System.Windows.Forms.Button
        Me.Alerter = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.bAbout = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bSilence = New System.Windows.Forms.Button
        Me.bClear2 = New System.Windows.Forms.Button
        Me.CombSnooze = New System.Windows.Forms.ComboBox
        Me.sSound1 = New System.Windows.Forms.RadioButton
        Me.sSound2 = New System.Windows.Forms.RadioButton
        Me.sSound3 = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.bSaveOptions = New System.Windows.Forms.Button
        Me.SelectLooped = New System.Windows.Forms.CheckBox
        Me.bTrySound = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.bOptions = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check
        '
        Me.Check.Interval = 1000
        '
        'lTOD
        '
        Me.lTOD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lTOD.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTOD.Location = New System.Drawing.Point(16, 216)
        Me.lTOD.Name = "lTOD"
        Me.lTOD.Size = New System.Drawing.Size(216, 24)
        Me.lTOD.TabIndex = 14
        Me.lTOD.Text = "12:00:00"
        Me.lTOD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(16, 8)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(584, 196)
        Me.ListBox1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Time"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cMo
        '
        Me.cMo.AutoSize = True
        Me.cMo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cMo.Location = New System.Drawing.Point(7, 0)
        Me.cMo.Name = "cMo"
        Me.cMo.Size = New System.Drawing.Size(19, 31)
        Me.cMo.TabIndex = 2
        Me.cMo.Text = "M"
        Me.cMo.UseVisualStyleBackColor = True
        '
        'cTu
        '
        Me.cTu.AutoSize = True
        Me.cTu.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cTu.Location = New System.Drawing.Point(26, 0)
        Me.cTu.Name = "cTu"
        Me.cTu.Size = New System.Drawing.Size(17, 31)
        Me.cTu.TabIndex = 3
        Me.cTu.Text = "T"
        Me.cTu.UseVisualStyleBackColor = True
        '
        'cWe
        '
        Me.cWe.AutoSize = True
        Me.cWe.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cWe.Location = New System.Drawing.Point(43, 0)
        Me.cWe.Name = "cWe"
        Me.cWe.Size = New System.Drawing.Size(21, 31)
        Me.cWe.TabIndex = 4
        Me.cWe.Text = "W"
        Me.cWe.UseVisualStyleBackColor = True
        '
        'cTh
        '
        Me.cTh.AutoSize = True
        Me.cTh.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cTh.Location = New System.Drawing.Point(64, 0)
        Me.cTh.Name = "cTh"
        Me.cTh.Size = New System.Drawing.Size(17, 31)
        Me.cTh.TabIndex = 5
        Me.cTh.Text = "T"
        Me.cTh.UseVisualStyleBackColor = True
        '
        'cFr
        '
        Me.cFr.AutoSize = True
        Me.cFr.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cFr.Location = New System.Drawing.Point(81, 0)
        Me.cFr.Name = "cFr"
        Me.cFr.Size = New System.Drawing.Size(17, 31)
        Me.cFr.TabIndex = 6
        Me.cFr.Text = "F"
        Me.cFr.UseVisualStyleBackColor = True
        '
        'cSa
        '
        Me.cSa.AutoSize = True
        Me.cSa.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cSa.Location = New System.Drawing.Point(98, 0)
        Me.cSa.Name = "cSa"
        Me.cSa.Size = New System.Drawing.Size(17, 31)
        Me.cSa.TabIndex = 7
        Me.cSa.Text = "S"
        Me.cSa.UseVisualStyleBackColor = True
        '
        'cSu
        '
        Me.cSu.AutoSize = True
        Me.cSu.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cSu.Location = New System.Drawing.Point(115, 0)
        Me.cSu.Name = "cSu"
        Me.cSu.Size = New System.Drawing.Size(17, 31)
        Me.cSu.TabIndex = 8
        Me.cSu.Text = "S"
        Me.cSu.UseVisualStyleBackColor = True
        '
        'tTime
        '
        Me.tTime.Location = New System.Drawing.Point(8, 64)
        Me.tTime.MaxLength = 8
        Me.tTime.Name = "tTime"
        Me.tTime.Size = New System.Drawing.Size(60, 21)
        Me.tTime.TabIndex = 9
        Me.tTime.Text = "00:00:00"
        '
        'tDes
        '
        Me.tDes.Location = New System.Drawing.Point(80, 64)
        Me.tDes.MaxLength = 50
        Me.tDes.Name = "tDes"
        Me.tDes.Size = New System.Drawing.Size(224, 21)
        Me.tDes.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(216, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 24)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lMode)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.tDes)
        Me.Panel1.Controls.Add(Me.tTime)
        Me.Panel1.Controls.Add(Me.cSu)
        Me.Panel1.Controls.Add(Me.cSa)
        Me.Panel1.Controls.Add(Me.cFr)
        Me.Panel1.Controls.Add(Me.cTh)
        Me.Panel1.Controls.Add(Me.cWe)
        Me.Panel1.Controls.Add(Me.cTu)
        Me.Panel1.Controls.Add(Me.cMo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(16, 368)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 104)
        Me.Panel1.TabIndex = 18
        '
        'lMode
        '
        Me.lMode.AutoSize = True
        Me.lMode.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lMode.ForeColor = System.Drawing.Color.Blue
        Me.lMode.Location = New System.Drawing.Point(176, 0)
        Me.lMode.Name = "lMode"
        Me.lMode.Size = New System.Drawing.Size(132, 23)
        Me.lMode.TabIndex = 18
        Me.lMode.Text = "EDIT MODE"
        Me.lMode.Visible = False
        '
        'bClear
        '
        Me.bClear.Enabled = False
        Me.bClear.Location = New System.Drawing.Point(608, 248)
        Me.bClear.Name = "bClear"
        Me.bClear.Size = New System.Drawing.Size(104, 24)
        Me.bClear.TabIndex = 20
        Me.bClear.Text = "< Clear Alert"
        Me.bClear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bClear.UseVisualStyleBackColor = True
        '
        'bEdit
        '
        Me.bEdit.Location = New System.Drawing.Point(608, 88)
        Me.bEdit.Name = "bEdit"
        Me.bEdit.Size = New System.Drawing.Size(104, 24)
        Me.bEdit.TabIndex = 22
        Me.bEdit.Text = "< Edit Selected"
        Me.bEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bEdit.UseVisualStyleBackColor = True
        '
        'bDelete
        '
        Me.bDelete.Location = New System.Drawing.Point(608, 120)
        Me.bDelete.Name = "bDelete"
        Me.bDelete.Size = New System.Drawing.Size(104, 24)
        Me.bDelete.TabIndex = 23
        Me.bDelete.Text = "< Delete Selected"
        Me.bDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bDelete.UseVisualStyleBackColor = True
        '
        'bEnd
        '
        Me.bEnd.BackColor = System.Drawing.Color.Red
        Me.bEnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.bEnd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEnd.ForeColor = System.Drawing.Color.White
        Me.bEnd.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bEnd.Location = New System.Drawing.Point(680, 8)
        Me.bEnd.Name = "bEnd"
        Me.bEnd.Size = New System.Drawing.Size(32, 32)
        Me.bEnd.TabIndex = 24
        Me.bEnd.Text = "X"
        Me.bEnd.UseVisualStyleBackColor = False
        '
        'Alert
        '
        Me.Alert.BackColor = System.Drawing.Color.Yellow
        Me.Alert.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert.ForeColor = System.Drawing.Color.Red
        Me.Alert.FormattingEnabled = True
        Me.Alert.ItemHeight = 16
        Me.Alert.Location = New System.Drawing.Point(16, 248)
        Me.Alert.Name = "Alert"
        Me.Alert.Size = New System.Drawing.Size(584, 116)
        Me.Alert.TabIndex = 25
        '
        'bNewAlert
        '
        Me.bNewAlert.Location = New System.Drawing.Point(464, 208)
        Me.bNewAlert.Name = "bNewAlert"
        Me.bNewAlert.Size = New System.Drawing.Size(136, 24)
        Me.bNewAlert.TabIndex = 26
        Me.bNewAlert.Text = "Add a new Reminder"
        Me.bNewAlert.UseVisualStyleBackColor = True
        '
        'Alerter
        '
        Me.Alerter.Interval = 2000
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(608, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 33)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "DEMO"
        '
        'bAbout
        '
        Me.bAbout.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bAbout.Location = New System.Drawing.Point(608, 8)
        Me.bAbout.Name = "bAbout"
        Me.bAbout.Size = New System.Drawing.Size(72, 32)
        Me.bAbout.TabIndex = 28
        Me.bAbout.Text = "About"
        Me.bAbout.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'bSilence
        '
        Me.bSilence.Enabled = False
        Me.bSilence.Location = New System.Drawing.Point(608, 336)
        Me.bSilence.Name = "bSilence"
        Me.bSilence.Size = New System.Drawing.Size(104, 24)
        Me.bSilence.TabIndex = 29
        Me.bSilence.Text = "Snooze for..."
        Me.bSilence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bSilence.UseVisualStyleBackColor = True
        '
        'bClear2
        '
        Me.bClear2.Enabled = False
        Me.bClear2.Location = New System.Drawing.Point(608, 280)
        Me.bClear2.Name = "bClear2"
        Me.bClear2.Size = New System.Drawing.Size(104, 24)
        Me.bClear2.TabIndex = 30
        Me.bClear2.Text = "< Clear All Alerts"
        Me.bClear2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bClear2.UseVisualStyleBackColor = True
        '
        'CombSnooze
        '
        Me.CombSnooze.Enabled = False
        Me.CombSnooze.FormattingEnabled = True
        Me.CombSnooze.Location = New System.Drawing.Point(608, 368)
        Me.CombSnooze.Name = "CombSnooze"
        Me.CombSnooze.Size = New System.Drawing.Size(104, 21)
        Me.CombSnooze.TabIndex = 31
        Me.CombSnooze.Text = "5 mins"
        '
        'sSound1
        '
        Me.sSound1.AutoSize = True
        Me.sSound1.Location = New System.Drawing.Point(8, 40)
        Me.sSound1.Name = "sSound1"
        Me.sSound1.Size = New System.Drawing.Size(64, 17)
        Me.sSound1.TabIndex = 19
        Me.sSound1.TabStop = True
        Me.sSound1.Text = "Sound 1"
        Me.sSound1.UseVisualStyleBackColor = True
        '
        'sSound2
        '
        Me.sSound2.AutoSize = True
        Me.sSound2.Location = New System.Drawing.Point(8, 56)
        Me.sSound2.Name = "sSound2"
        Me.sSound2.Size = New System.Drawing.Size(64, 17)
        Me.sSound2.TabIndex = 20
        Me.sSound2.TabStop = True
        Me.sSound2.Text = "Sound 2"
        Me.sSound2.UseVisualStyleBackColor = True
        '
        'sSound3
        '
        Me.sSound3.AutoSize = True
        Me.sSound3.Location = New System.Drawing.Point(8, 72)
        Me.sSound3.Name = "sSound3"
        Me.sSound3.Size = New System.Drawing.Size(64, 17)
        Me.sSound3.TabIndex = 21
        Me.sSound3.TabStop = True
        Me.sSound3.Text = "Sound 3"
        Me.sSound3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.bSaveOptions)
        Me.Panel2.Controls.Add(Me.SelectLooped)
        Me.Panel2.Controls.Add(Me.bTrySound)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.sSound1)
        Me.Panel2.Controls.Add(Me.sSound3)
        Me.Panel2.Controls.Add(Me.sSound2)
        Me.Panel2.Location = New System.Drawing.Point(360, 368)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 104)
        Me.Panel2.TabIndex = 32
        Me.Panel2.Visible = False
        '
        'bSaveOptions
        '
        Me.bSaveOptions.Location = New System.Drawing.Point(72, 8)
        Me.bSaveOptions.Name = "bSaveOptions"
        Me.bSaveOptions.Size = New System.Drawing.Size(152, 24)
        Me.bSaveOptions.TabIndex = 35
        Me.bSaveOptions.Text = "Save Options"
        Me.bSaveOptions.UseVisualStyleBackColor = True
        '
        'SelectLooped
        '
        Me.SelectLooped.Location = New System.Drawing.Point(142, 38)
        Me.SelectLooped.Name = "SelectLooped"
        Me.SelectLooped.Size = New System.Drawing.Size(88, 54)
        Me.SelectLooped.TabIndex = 34
        Me.SelectLooped.Text = "Looped / Repeated Sound?"
        Me.SelectLooped.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SelectLooped.UseVisualStyleBackColor = True
        '
        'bTrySound
        '
        Me.bTrySound.Location = New System.Drawing.Point(72, 40)
        Me.bTrySound.Name = "bTrySound"
        Me.bTrySound.Size = New System.Drawing.Size(64, 48)
        Me.bTrySound.TabIndex = 23
        Me.bTrySound.Text = "< Try It!"
        Me.bTrySound.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Options"
        '
        'bOptions
        '
        Me.bOptions.Location = New System.Drawing.Point(608, 40)
        Me.bOptions.Name = "bOptions"
        Me.bOptions.Size = New System.Drawing.Size(104, 24)
        Me.bOptions.TabIndex = 33
        Me.bOptions.Text = "Options"
        Me.bOptions.UseVisualStyleBackColor = True
        '
        'fRemind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 483)
        Me.ControlBox = False
        Me.Controls.Add(Me.bOptions)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.CombSnooze)
        Me.Controls.Add(Me.bClear2)
        Me.Controls.Add(Me.bSilence)
        Me.Controls.Add(Me.bAbout)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.bNewAlert)
        Me.Controls.Add(Me.Alert)
        Me.Controls.Add(Me.bEnd)
        Me.Controls.Add(Me.bDelete)
        Me.Controls.Add(Me.bEdit)
        Me.Controls.Add(Me.bClear)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.lTOD)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Name = "fRemind"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarraRel V0.07 DEMO VERSION"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Check As System.Windows.Forms.Timer
    Friend WithEvents lTOD As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cMo As System.Windows.Forms.CheckBox
    Friend WithEvents cTu As System.Windows.Forms.CheckBox
    Friend WithEvents cWe As System.Windows.Forms.CheckBox
    Friend WithEvents cTh As System.Windows.Forms.CheckBox
    Friend WithEvents cFr As System.Windows.Forms.CheckBox
    Friend WithEvents cSa As System.Windows.Forms.CheckBox
    Friend WithEvents cSu As System.Windows.Forms.CheckBox
    Friend WithEvents tTime As System.Windows.Forms.TextBox
    Friend WithEvents tDes As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bClear As System.Windows.Forms.Button
    Friend WithEvents bEdit As System.Windows.Forms.Button
    Friend WithEvents bDelete As System.Windows.Forms.Button
    Friend WithEvents bEnd As System.Windows.Forms.Button
    Friend WithEvents Alert As System.Windows.Forms.ListBox
    Friend WithEvents bNewAlert As System.Windows.Forms.Button
    Friend WithEvents Alerter As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lMode As System.Windows.Forms.Label
    Friend WithEvents bAbout As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents bSilence As System.Windows.Forms.Button
    Friend WithEvents bClear2 As System.Windows.Forms.Button
    Friend WithEvents CombSnooze As System.Windows.Forms.ComboBox
    Friend WithEvents sSound3 As System.Windows.Forms.RadioButton
    Friend WithEvents sSound2 As System.Windows.Forms.RadioButton
    Friend WithEvents sSound1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bOptions As System.Windows.Forms.Button
    Friend WithEvents bTrySound As System.Windows.Forms.Button
    Friend WithEvents SelectLooped As System.Windows.Forms.CheckBox
    Friend WithEvents bSaveOptions As System.Windows.Forms.Button

End Class
