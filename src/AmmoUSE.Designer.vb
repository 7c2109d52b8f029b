<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmmoUSE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AmmoUSE))
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV1.HideSelection = False
        Me.LV1.Location = New System.Drawing.Point(0, 0)
        Me.LV1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LV1.MultiSelect = False
        Me.LV1.Name = "LV1"
        Me.LV1.Size = New System.Drawing.Size(1595, 742)
        Me.LV1.TabIndex = 0
        Me.LV1.UseCompatibleStateImageBehavior = False
        '
        'AmmoUSE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1595, 742)
        Me.Controls.Add(Me.LV1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "AmmoUSE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Range Ammo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV1 As ListView
End Class
