Partial Class d02ejcForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents AboutButton As System.Windows.Forms.Button
    Public WithEvents clearButton As System.Windows.Forms.Button
    Public WithEvents quitButton As System.Windows.Forms.Button
    Public WithEvents ResultsList As System.Windows.Forms.ListBox
    Public WithEvents runButton As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(d02ejcForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.clearButton = New System.Windows.Forms.Button
        Me.ResultsList = New System.Windows.Forms.ListBox
        Me.runButton = New System.Windows.Forms.Button
        Me.AboutButton = New System.Windows.Forms.Button
        Me.quitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'clearButton
        '
        Me.clearButton.BackColor = System.Drawing.SystemColors.Control
        Me.clearButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.clearButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.clearButton.Location = New System.Drawing.Point(296, 8)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clearButton.Size = New System.Drawing.Size(169, 25)
        Me.clearButton.TabIndex = 3
        Me.clearButton.Text = "Clear Results Window"
        Me.ToolTip1.SetToolTip(Me.clearButton, "Clear the results window below")
        '
        'ResultsList
        '
        Me.ResultsList.BackColor = System.Drawing.SystemColors.Window
        Me.ResultsList.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResultsList.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ResultsList.ItemHeight = 12
        Me.ResultsList.Location = New System.Drawing.Point(8, 40)
        Me.ResultsList.Name = "ResultsList"
        Me.ResultsList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResultsList.Size = New System.Drawing.Size(657, 268)
        Me.ResultsList.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ResultsList, "Results of running the d02ejc example program")
        '
        'runButton
        '
        Me.runButton.BackColor = System.Drawing.SystemColors.Control
        Me.runButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.runButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.runButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.runButton.Location = New System.Drawing.Point(56, 8)
        Me.runButton.Name = "runButton"
        Me.runButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.runButton.Size = New System.Drawing.Size(217, 25)
        Me.runButton.TabIndex = 0
        Me.runButton.Text = "Run d02ejc example program"
        Me.ToolTip1.SetToolTip(Me.runButton, "Click to run d02ejc example program")
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.SystemColors.Control
        Me.AboutButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.AboutButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AboutButton.Location = New System.Drawing.Point(560, 8)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AboutButton.Size = New System.Drawing.Size(73, 25)
        Me.AboutButton.TabIndex = 4
        Me.AboutButton.Text = "About Me"
        '
        'quitButton
        '
        Me.quitButton.BackColor = System.Drawing.SystemColors.Control
        Me.quitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.quitButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.quitButton.Location = New System.Drawing.Point(488, 8)
        Me.quitButton.Name = "quitButton"
        Me.quitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.quitButton.Size = New System.Drawing.Size(49, 25)
        Me.quitButton.TabIndex = 2
        Me.quitButton.Text = "Quit"
        '
        'd02ejcForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(673, 312)
        Me.Controls.Add(Me.AboutButton)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.quitButton)
        Me.Controls.Add(Me.ResultsList)
        Me.Controls.Add(Me.runButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "d02ejcForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "d02ejc Example Program"
        Me.ResumeLayout(False)

    End Sub
End Class
