''' <summary>
''' Shows a popup form whose background color is made see-through, and fades it in or out by
''' changing its opacity in 0.1 steps on timers. The popup timer's first tick turns itself off and
''' starts the fade-out, which disposes the form once opacity reaches 0.
''' </summary>
Public Class form_Popup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim _bmp As Bitmap = Me.BackgroundImage

        ' The pixel at (10,10) sets the key color; matching pixels become transparent in the
        ' bitmap and on the form.
        Dim background As Color = _bmp.GetPixel(10, 10)
        _bmp.MakeTransparent(background)
        Me.TransparencyKey = background

    End Sub

    Private Sub timer_Popup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Popup.Tick
        Me.timer_Popup.Enabled = False
        Me.fadeOut()
    End Sub

    Public Sub fadeIn()
        Me.timer_FadeIn.Enabled = True
    End Sub

    Public Sub fadeOut()
        Me.timer_FadeOut.Enabled = True
    End Sub

    Private Sub timer_FaderIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_FadeIn.Tick
        If Opacity = 1 Then
            timer_FadeIn.Enabled = False
        Else
            ' Starting from 0, ten ticks bring opacity to 1.
            Opacity = Opacity + 0.1
            timer_FadeIn.Enabled = True
        End If

    End Sub

    Private Sub timer_FaderOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_FadeOut.Tick
        If Opacity = 0 Then
            timer_FadeOut.Enabled = False
            ' The form is disposed only after it has fully faded out.
            Me.Dispose()
        Else
            Opacity = Opacity - 0.1
            timer_FadeOut.Enabled = True
        End If

    End Sub

End Class
