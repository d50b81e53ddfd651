Public Class form_Splash

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        'Make the bitmap transparent
        Dim bmpGif As Bitmap = PictureBox1.Image
        ' The pixel at (10,10) is taken as the background colour, and the same colour becomes the
        ' TransparencyKey so those areas show through.
        Dim background As Color = bmpGif.GetPixel(10, 10)
        bmpGif.MakeTransparent(background)
        Me.BackgroundImage = bmpGif
        Me.TransparencyKey = background
    End Sub

    Private Sub timer_Splash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_Splash.Tick
        ' Disabled first so the splash timer triggers the fade-out just once.
        timer_Splash.Enabled = False
        fadeOut()
    End Sub

    Private Sub form_Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim AI As New AssemblyInfo
            lbl_Version.Text = String.Format("Version {0}", AI.Version)
            lbl_Copyright.Text = AI.Copyright
            tbox_Description.Text = AI.Description
        Catch ex As Exception
            ' A failure here is only reported; the fade-in below still runs.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The designer starts the form at opacity 0, and the fade-in brings it to full.
        fadeIn()
    End Sub

    Public Sub fadeIn()
        timer_FadeIn.Enabled = True
    End Sub
    Public Sub fadeOut()
        timer_FadeOut.Enabled = True
    End Sub

    Private Sub timer_FaderIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_FadeIn.Tick
        ' Opacity is clamped to 1 when set, so after about ten ticks this check ends the fade.
        If Me.Opacity = 1 Then
            timer_FadeIn.Enabled = False
        Else
            Me.Opacity += 0.1
            timer_FadeIn.Enabled = True
        End If
    End Sub

    Private Sub timer_FaderOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_FadeOut.Tick
        If Me.Opacity = 0 Then
            timer_FadeOut.Enabled = False
            ' Dispose is used because Close would be cancelled by the Closing handler.
            Me.Dispose()
        Else
            Me.Opacity -= 0.1
            timer_FadeOut.Enabled = True
        End If
    End Sub

    Private Sub form_Splash_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling turns any close into the fade-out, which then disposes the form.
        e.Cancel = True
        fadeOut()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        fadeOut()
    End Sub
    Private Sub lbl_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Version.Click
        fadeOut()
    End Sub
    Private Sub lbl_Copyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Copyright.Click
        fadeOut()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

    End Sub
End Class
