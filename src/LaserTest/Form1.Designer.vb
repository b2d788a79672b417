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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Timer1 As System.Timers.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Xcoord = New System.Windows.Forms.TextBox()
        Me.Ycoord = New System.Windows.Forms.TextBox()
        Me.Laser = New AxLaserPointerTrackingLib.AxLaserPointerTracking()
        Me.Timer1 = New System.Timers.Timer()
        CType(Me.Laser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Xcoord
        '
        Me.Xcoord.Location = New System.Drawing.Point(350, 50)
        Me.Xcoord.Name = "Xcoord"
        Me.Xcoord.TabIndex = 1
        Me.Xcoord.Text = "TextBox1"
        '
        'Ycoord
        '
        Me.Ycoord.Location = New System.Drawing.Point(350, 140)
        Me.Ycoord.Name = "Ycoord"
        Me.Ycoord.TabIndex = 2
        Me.Ycoord.Text = "TextBox1"
        '
        'Laser
        '
        Me.Laser.Enabled = True
        Me.Laser.Location = New System.Drawing.Point(30, 40)
        Me.Laser.Name = "Laser"
        Me.Laser.OcxState = CType(resources.GetObject("Laser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Laser.Size = New System.Drawing.Size(260, 220)
        Me.Laser.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(512, 370)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Laser, Me.Ycoord, Me.Xcoord})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.Laser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Xcoord As System.Windows.Forms.TextBox
    Friend WithEvents Ycoord As System.Windows.Forms.TextBox
    Friend WithEvents Laser As AxLaserPointerTrackingLib.AxLaserPointerTracking

End Class
