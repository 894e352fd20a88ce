Partial Public Class frmMainApp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Let go of the menu, so that a form disposed inside its Load can still be shown and closed.
            Me.Menu = Nothing
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lstUtils As System.Windows.Forms.ListView
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents mnuArkiv As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArkivAvsluta As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainApp))
        Me.btnStart = New System.Windows.Forms.Button
        Me.lstUtils = New System.Windows.Forms.ListView
        Me.txtDescr = New System.Windows.Forms.TextBox
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuArkiv = New System.Windows.Forms.MenuItem
        Me.mnuArkivAvsluta = New System.Windows.Forms.MenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.Location = New System.Drawing.Point(338, 279)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(182, 24)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Starta tjänst"
        '
        'lstUtils
        '
        Me.lstUtils.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstUtils.FullRowSelect = True
        Me.lstUtils.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstUtils.HideSelection = False
        Me.lstUtils.Location = New System.Drawing.Point(8, 8)
        Me.lstUtils.MultiSelect = False
        Me.lstUtils.Name = "lstUtils"
        Me.lstUtils.Size = New System.Drawing.Size(512, 178)
        Me.lstUtils.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.lstUtils, "Tillgängliga tjänster")
        Me.lstUtils.UseCompatibleStateImageBehavior = False
        Me.lstUtils.View = System.Windows.Forms.View.Details
        '
        'txtDescr
        '
        Me.txtDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescr.BackColor = System.Drawing.SystemColors.Info
        Me.txtDescr.Location = New System.Drawing.Point(8, 194)
        Me.txtDescr.Multiline = True
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(512, 72)
        Me.txtDescr.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.txtDescr, "Förklaring")
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuArkiv})
        '
        'mnuArkiv
        '
        Me.mnuArkiv.Index = 0
        Me.mnuArkiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuArkivAvsluta})
        Me.mnuArkiv.Text = "&Arkiv"
        '
        'mnuArkivAvsluta
        '
        Me.mnuArkivAvsluta.Index = 0
        Me.mnuArkivAvsluta.Text = "&Avsluta"
        '
        'frmMainApp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 315)
        Me.Controls.Add(Me.txtDescr)
        Me.Controls.Add(Me.lstUtils)
        Me.Controls.Add(Me.btnStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "frmMainApp"
        Me.Text = "Calvavio System Operator Console"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
