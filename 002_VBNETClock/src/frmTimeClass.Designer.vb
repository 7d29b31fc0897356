Partial Public Class frmTimeClass
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTimeClass))
        Me.tiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label()
        Me.tIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuspendLayout()
        '
        'tiTimer
        '
        Me.tiTimer.Enabled = True
        Me.tiTimer.Interval = 500
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Lime
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.ForeColor = System.Drawing.Color.Blue
        Me.lblTime.Location = New System.Drawing.Point(24, 24)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(248, 23)
        Me.lblTime.TabIndex = 0
        '
        'tIcon
        '
        Me.tIcon.Icon = CType(resources.GetObject("tIcon.Icon"), System.Drawing.Icon)
        Me.tIcon.Text = "VB .NET Time"
        Me.tIcon.Visible = True
        '
        'frmTimeClass
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 66)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTime})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeClass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VB .NET Time"
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region " Global Variables "

    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tiTimer As System.Windows.Forms.Timer
    Friend WithEvents tIcon As System.Windows.Forms.NotifyIcon
#End Region

End Class
