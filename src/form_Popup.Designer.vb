Partial Class form_Popup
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
    Friend WithEvents timer_FadeIn As System.Windows.Forms.Timer
    Friend WithEvents timer_FadeOut As System.Windows.Forms.Timer
    Friend WithEvents timer_Popup As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Popup))
        Me.timer_FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.timer_FadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Popup = New System.Windows.Forms.Timer(Me.components)
        '
        'timer_FadeIn
        '
        Me.timer_FadeIn.Interval = 16
        '
        'timer_FadeOut
        '
        Me.timer_FadeOut.Interval = 16
        '
        'timer_Popup
        '
        Me.timer_Popup.Enabled = True
        Me.timer_Popup.Interval = 1000
        '
        'form_Popup
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(98, 98)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(98, 98)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(98, 98)
        Me.Name = "form_Popup"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta

    End Sub

End Class
