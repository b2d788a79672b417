Partial Class Form1
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents Timer1 As System.Timers.Timer
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents ot As AxObjectTrackingLib.AxObjectTracking
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.ot = New AxObjectTrackingLib.AxObjectTracking()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Timers.Timer()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.player = New AxWMPLib.AxWindowsMediaPlayer()
		CType(Me.ot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.player, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ot
		'
		Me.ot.Enabled = True
		Me.ot.Location = New System.Drawing.Point(10, 40)
		Me.ot.Name = "ot"
		Me.ot.OcxState = (CType(resources.GetObject("ot.OcxState"), System.Windows.Forms.AxHost.State))
		Me.ot.Size = New System.Drawing.Size(340, 250)
		Me.ot.TabIndex = 0
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(480, 70)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(160, 80)
		Me.Button1.TabIndex = 1
		Me.Button1.Text = "Start"
		'
		'Button2
		'
		Me.Button2.Location = New System.Drawing.Point(480, 180)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(160, 80)
		Me.Button2.TabIndex = 2
		Me.Button2.Text = "Stop"
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(160, 300)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 20)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Label1"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(290, 300)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(100, 20)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Label2"
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(160, 340)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 20)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Label3"
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(290, 340)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(100, 20)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Label4"
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(20, 300)
		Me.Label6.Name = "Label6"
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "POSITION:"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(20, 340)
		Me.Label7.Name = "Label7"
		Me.Label7.TabIndex = 8
		Me.Label7.Text = "SIZE:"
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(20, 380)
		Me.Label8.Name = "Label8"
		Me.Label8.TabIndex = 8
		Me.Label8.Text = "ANGLE:"
		'
		'Timer1
		'
		Me.Timer1.Enabled = False
		Me.Timer1.SynchronizingObject = Me
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(160, 380)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(220, 20)
		Me.Label5.TabIndex = 9
		Me.Label5.Text = "Label5"
		'
		'player
		'
		Me.player.Location = New System.Drawing.Point(380, 320)
		Me.player.Name = "player"
		Me.player.OcxState = (CType(resources.GetObject("player.OcxState"), System.Windows.Forms.AxHost.State))
		Me.player.Size = New System.Drawing.Size(300, 50)
		Me.player.TabIndex = 10
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(742, 420)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.player, Me.Label5, Me.Label6, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.Button2, Me.Button1, Me.ot, Me.Label7, Me.Label8})
		Me.Name = "Form1"
		Me.Text = "Form1"
		CType(Me.ot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.player, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents player As AxWMPLib.AxWindowsMediaPlayer
End Class
