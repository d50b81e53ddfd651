<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbl_CurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents btn_Yes As System.Windows.Forms.Button
    Friend WithEvents btn_No As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_Yes = New System.Windows.Forms.Button
        Me.lbl_CurrentVersion = New System.Windows.Forms.Label
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.btn_No = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn_Yes
        '
        Me.btn_Yes.Location = New System.Drawing.Point(224, 128)
        Me.btn_Yes.Name = "btn_Yes"
        Me.btn_Yes.TabIndex = 0
        Me.btn_Yes.Text = "Yes"
        '
        'lbl_CurrentVersion
        '
        Me.lbl_CurrentVersion.Location = New System.Drawing.Point(8, 48)
        Me.lbl_CurrentVersion.Name = "lbl_CurrentVersion"
        Me.lbl_CurrentVersion.Size = New System.Drawing.Size(280, 23)
        Me.lbl_CurrentVersion.TabIndex = 10
        '
        'lbl_Title
        '
        Me.lbl_Title.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.Location = New System.Drawing.Point(8, 8)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(176, 32)
        Me.lbl_Title.TabIndex = 16
        '
        'btn_No
        '
        Me.btn_No.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_No.Location = New System.Drawing.Point(144, 128)
        Me.btn_No.Name = "btn_No"
        Me.btn_No.TabIndex = 17
        Me.btn_No.Text = "Not Now"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 24)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Do you want to get the latest version?"
        '
        'AutoUpdate
        '
        Me.AcceptButton = Me.btn_Yes
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btn_No
        Me.ClientSize = New System.Drawing.Size(306, 160)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.btn_No, Me.lbl_Title, Me.lbl_CurrentVersion, Me.btn_Yes})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AutoUpdate"
        Me.Text = "An update is available to "
        Me.ResumeLayout(False)

    End Sub

End Class
