Partial Class form_NoteIcon
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents timer_AutoUpdate As System.Windows.Forms.Timer
    Friend WithEvents timer_HideMe As System.Windows.Forms.Timer
    Friend WithEvents timer_RefreshSchedule As System.Windows.Forms.Timer
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuitem_ForceRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents menuitem_Config As System.Windows.Forms.MenuItem
    Friend WithEvents menuitem_Quit As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_NoteIcon))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuitem_Quit = New System.Windows.Forms.MenuItem
        Me.menuitem_Config = New System.Windows.Forms.MenuItem
        Me.timer_AutoUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.timer_HideMe = New System.Windows.Forms.Timer(Me.components)
        Me.timer_RefreshSchedule = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.menuitem_ForceRefresh = New System.Windows.Forms.MenuItem
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Ambient Schedule"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuitem_Quit, Me.menuitem_Config, Me.MenuItem1, Me.menuitem_ForceRefresh})
        '
        'menuitem_Quit
        '
        Me.menuitem_Quit.Index = 0
        Me.menuitem_Quit.Text = "Quit"
        '
        'menuitem_Config
        '
        Me.menuitem_Config.DefaultItem = True
        Me.menuitem_Config.Index = 1
        Me.menuitem_Config.Text = "Configure"
        '
        'timer_AutoUpdate
        '
        Me.timer_AutoUpdate.Interval = 86400000
        '
        'timer_HideMe
        '
        Me.timer_HideMe.Interval = 1000
        '
        'timer_RefreshSchedule
        '
        Me.timer_RefreshSchedule.Enabled = True
        Me.timer_RefreshSchedule.Interval = 540000
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'menuitem_ForceRefresh
        '
        Me.menuitem_ForceRefresh.Index = 3
        Me.menuitem_ForceRefresh.Text = "Force Refresh"
        '
        'form_NoteIcon
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "form_NoteIcon"
        Me.Size = New System.Drawing.Size(64, 84)

    End Sub

End Class
