Partial Public Class form_Splash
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
    Friend WithEvents timer_Splash As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents tbox_Description As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Splash))
        Me.timer_Splash = New System.Windows.Forms.Timer(Me.components)
        Me.timer_FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.timer_FadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.tbox_Description = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'timer_Splash
        '
        Me.timer_Splash.Enabled = True
        Me.timer_Splash.Interval = 10000
        '
        'timer_FadeIn
        '
        Me.timer_FadeIn.Interval = 16
        '
        'timer_FadeOut
        '
        Me.timer_FadeOut.Interval = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(500, 350)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lbl_Version
        '
        Me.lbl_Version.BackColor = System.Drawing.Color.Black
        Me.lbl_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Version.Location = New System.Drawing.Point(72, 240)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(112, 32)
        Me.lbl_Version.TabIndex = 1
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.BackColor = System.Drawing.Color.Black
        Me.lbl_Copyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Copyright.Location = New System.Drawing.Point(64, 280)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(320, 23)
        Me.lbl_Copyright.TabIndex = 2
        '
        'tbox_Description
        '
        Me.tbox_Description.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.tbox_Description.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbox_Description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tbox_Description.Location = New System.Drawing.Point(72, 152)
        Me.tbox_Description.Multiline = True
        Me.tbox_Description.Name = "tbox_Description"
        Me.tbox_Description.ReadOnly = True
        Me.tbox_Description.Size = New System.Drawing.Size(336, 80)
        Me.tbox_Description.TabIndex = 3
        Me.tbox_Description.TabStop = False
        Me.tbox_Description.Text = ""
        '
        'form_Splash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Magenta
        Me.ClientSize = New System.Drawing.Size(488, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbox_Description)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Splash"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.ResumeLayout(False)

    End Sub

End Class
