<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cmb_media_player = New System.Windows.Forms.ComboBox()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.btn_stop = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_time = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.rad_min = New System.Windows.Forms.RadioButton()
        Me.rad_hour = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmb_media_player
        '
        Me.cmb_media_player.BackColor = System.Drawing.Color.Black
        Me.cmb_media_player.ForeColor = System.Drawing.Color.Lime
        Me.cmb_media_player.FormattingEnabled = True
        Me.cmb_media_player.Items.AddRange(New Object() {"Itunes", "Winamp", "Zune Player", "Windows Media Player"})
        Me.cmb_media_player.Location = New System.Drawing.Point(3, 79)
        Me.cmb_media_player.Name = "cmb_media_player"
        Me.cmb_media_player.Size = New System.Drawing.Size(94, 21)
        Me.cmb_media_player.TabIndex = 0
        Me.cmb_media_player.Text = "Media Players"
        '
        'btn_start
        '
        Me.btn_start.ForeColor = System.Drawing.Color.Lime
        Me.btn_start.Location = New System.Drawing.Point(3, 12)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(91, 23)
        Me.btn_start.TabIndex = 1
        Me.btn_start.Text = "Start"
        Me.btn_start.UseVisualStyleBackColor = False
        '
        'btn_stop
        '
        Me.btn_stop.ForeColor = System.Drawing.Color.Lime
        Me.btn_stop.Location = New System.Drawing.Point(3, 41)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(91, 23)
        Me.btn_stop.TabIndex = 2
        Me.btn_stop.Text = "Stop"
        Me.btn_stop.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(100, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Time Remaining"
        '
        'txt_time
        '
        Me.txt_time.BackColor = System.Drawing.Color.Black
        Me.txt_time.ForeColor = System.Drawing.Color.Lime
        Me.txt_time.Location = New System.Drawing.Point(100, 28)
        Me.txt_time.Name = "txt_time"
        Me.txt_time.Size = New System.Drawing.Size(91, 20)
        Me.txt_time.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'rad_min
        '
        Me.rad_min.AutoSize = True
        Me.rad_min.ForeColor = System.Drawing.Color.Lime
        Me.rad_min.Location = New System.Drawing.Point(149, 54)
        Me.rad_min.Name = "rad_min"
        Me.rad_min.Size = New System.Drawing.Size(42, 17)
        Me.rad_min.TabIndex = 7
        Me.rad_min.TabStop = True
        Me.rad_min.Text = "Min"
        Me.rad_min.UseVisualStyleBackColor = True
        '
        'rad_hour
        '
        Me.rad_hour.AutoSize = True
        Me.rad_hour.ForeColor = System.Drawing.Color.Lime
        Me.rad_hour.Location = New System.Drawing.Point(101, 54)
        Me.rad_hour.Name = "rad_hour"
        Me.rad_hour.Size = New System.Drawing.Size(48, 17)
        Me.rad_hour.TabIndex = 7
        Me.rad_hour.TabStop = True
        Me.rad_hour.Text = "Hour"
        Me.rad_hour.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Lime
        Me.Button1.Location = New System.Drawing.Point(100, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Set Drive"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(202, 109)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rad_hour)
        Me.Controls.Add(Me.rad_min)
        Me.Controls.Add(Me.txt_time)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_stop)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.cmb_media_player)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(210, 140)
        Me.MinimumSize = New System.Drawing.Size(210, 140)
        Me.Name = "Form1"
        Me.Text = "Media Killer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb_media_player As System.Windows.Forms.ComboBox
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents btn_stop As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_time As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rad_min As System.Windows.Forms.RadioButton
    Friend WithEvents rad_hour As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
