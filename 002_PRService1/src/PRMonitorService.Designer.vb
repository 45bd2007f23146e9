<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRMonitorService
    Inherits System.ServiceProcess.ServiceBase

    'UserService overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRMonitorService))
        Me.PRSnotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Traymenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Toolstrip_PauseServicemonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_ResumeServicemonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Toolstrip_ExitServicemonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.Traymenu.SuspendLayout()
        '
        'PRSnotify
        '
        Me.PRSnotify.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        resources.ApplyResources(Me.PRSnotify, "PRSnotify")
        Me.PRSnotify.ContextMenuStrip = Me.Traymenu
        '
        'Traymenu
        '
        Me.Traymenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolstrip_PauseServicemonitor, Me.ToolStripMenuItem_ResumeServicemonitor, Me.ToolStripSeparator1, Me.Toolstrip_ExitServicemonitor})
        Me.Traymenu.Name = "Traymenu"
        resources.ApplyResources(Me.Traymenu, "Traymenu")
        '
        'Toolstrip_PauseServicemonitor
        '
        Me.Toolstrip_PauseServicemonitor.Name = "Toolstrip_PauseServicemonitor"
        resources.ApplyResources(Me.Toolstrip_PauseServicemonitor, "Toolstrip_PauseServicemonitor")
        '
        'ToolStripMenuItem_ResumeServicemonitor
        '
        Me.ToolStripMenuItem_ResumeServicemonitor.Name = "ToolStripMenuItem_ResumeServicemonitor"
        resources.ApplyResources(Me.ToolStripMenuItem_ResumeServicemonitor, "ToolStripMenuItem_ResumeServicemonitor")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'Toolstrip_ExitServicemonitor
        '
        Me.Toolstrip_ExitServicemonitor.Name = "Toolstrip_ExitServicemonitor"
        resources.ApplyResources(Me.Toolstrip_ExitServicemonitor, "Toolstrip_ExitServicemonitor")
        '
        'PRMonitorService
        '
        Me.CanPauseAndContinue = True
        Me.CanShutdown = True
        Me.ServiceName = "PRMonitorService"
        Me.Traymenu.ResumeLayout(False)

    End Sub
    Friend WithEvents PRSnotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents Traymenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Toolstrip_PauseServicemonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_ExitServicemonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_ResumeServicemonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

End Class
