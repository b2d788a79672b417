<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MotionDetect As AxMotionDetectionLib.AxMotionDetection
    Friend WithEvents Timer1 As System.Timers.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MotionDetect = New AxMotionDetectionLib.AxMotionDetection
        Me.Timer1 = New System.Timers.Timer
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.MotionDetect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MotionDetect
        '
        Me.MotionDetect.Enabled = True
        Me.MotionDetect.Location = New System.Drawing.Point(10, 10)
        Me.MotionDetect.Name = "MotionDetect"
        Me.MotionDetect.OcxState = CType(resources.GetObject("MotionDetect.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MotionDetect.Size = New System.Drawing.Size(220, 190)
        Me.MotionDetect.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 250)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(242, 300)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.MotionDetect})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.MotionDetect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
