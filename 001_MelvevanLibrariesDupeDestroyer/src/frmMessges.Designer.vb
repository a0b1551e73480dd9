''' <summary>
''' Summary description for frmMessges.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessges
    Inherits System.Windows.Forms.Form

    '''<summary>
    ''' Required designer variable.
    '''</summary>
    Private components As System.ComponentModel.IContainer = Nothing

    '''<summary>
    ''' Clean up any resources being used.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    '''<summary>
    ''' This method is required for Windows Form Designer support. Do not change
    ''' the method contents inside the source code editor. The Forms designer might
    ''' not be able to load this method if it was changed manually.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.kpNav = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnCLose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.kpNav.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatus.Location = New System.Drawing.Point(0, 0)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(613, 402)
        Me.txtStatus.TabIndex = 0
        '
        'kpNav
        '
        Me.kpNav.Controls.Add(Me.btnCLose)
        Me.kpNav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.kpNav.Location = New System.Drawing.Point(0, 402)
        Me.kpNav.Name = "kpNav"
        Me.kpNav.Padding = New System.Windows.Forms.Padding(10, 9, 10, 8)
        Me.kpNav.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.kpNav.Size = New System.Drawing.Size(613, 49)
        Me.kpNav.TabIndex = 1
        '
        'btnCLose
        '
        Me.btnCLose.DirtyPaletteCounter = 16
        Me.btnCLose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCLose.Location = New System.Drawing.Point(503, 9)
        Me.btnCLose.Name = "btnCLose"
        Me.btnCLose.Size = New System.Drawing.Size(100, 32)
        Me.btnCLose.TabIndex = 0
        Me.btnCLose.Text = "&Close"
        Me.btnCLose.Values.ExtraText = ""
        Me.btnCLose.Values.Image = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCLose.Values.Text = "&Close"
        '
        'frmMessges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 451)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.kpNav)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMessges"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Messages"
        Me.kpNav.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    Friend WithEvents txtStatus As Windows.Forms.TextBox
    Friend WithEvents kpNav As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnCLose As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
