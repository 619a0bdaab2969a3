<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Main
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
        Me.Menu_Strip = New System.Windows.Forms.MenuStrip()
        Me.menu_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Overlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Over_Overlay = New System.Windows.Forms.OpenFileDialog()
        Me.Over_Arm = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PointerNum = New System.Windows.Forms.NumericUpDown()
        Me.Text_Offset = New System.Windows.Forms.TextBox()
        Me.Overlay_Offset = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drop_group = New System.Windows.Forms.ComboBox()
        Me.Menu_Strip.SuspendLayout()
        CType(Me.PointerNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Menu_Strip
        '
        Me.Menu_Strip.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Strip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Menu_Strip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_File})
        Me.Menu_Strip.Location = New System.Drawing.Point(0, 0)
        Me.Menu_Strip.Name = "Menu_Strip"
        Me.Menu_Strip.Size = New System.Drawing.Size(426, 31)
        Me.Menu_Strip.TabIndex = 141
        Me.Menu_Strip.Text = "Menu_Strip"
        '
        'menu_File
        '
        Me.menu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_Overlay})
        Me.menu_File.Name = "menu_File"
        Me.menu_File.Size = New System.Drawing.Size(32, 27)
        Me.menu_File.Text = "F"
        '
        'menu_Overlay
        '
        Me.menu_Overlay.Name = "menu_Overlay"
        Me.menu_Overlay.Size = New System.Drawing.Size(107, 28)
        Me.menu_Overlay.Text = "O"
        '
        'Over_Overlay
        '
        Me.Over_Overlay.FileName = "Over_Overlay"
        Me.Over_Overlay.Filter = "overlay (.bin) | overlay_0000.bin"
        '
        'Over_Arm
        '
        Me.Over_Arm.FileName = "Over_Arm"
        Me.Over_Arm.Filter = "arm9 (.bin) | arm9.bin"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(32, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 31)
        Me.Label1.TabIndex = 212
        Me.Label1.Text = "Text Group:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PointerNum
        '
        Me.PointerNum.Enabled = False
        Me.PointerNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointerNum.Location = New System.Drawing.Point(264, 104)
        Me.PointerNum.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.PointerNum.Name = "PointerNum"
        Me.PointerNum.Size = New System.Drawing.Size(128, 30)
        Me.PointerNum.TabIndex = 213
        '
        'Text_Offset
        '
        Me.Text_Offset.Font = New System.Drawing.Font("Consolas", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_Offset.Location = New System.Drawing.Point(264, 144)
        Me.Text_Offset.MaxLength = 8
        Me.Text_Offset.Name = "Text_Offset"
        Me.Text_Offset.ReadOnly = True
        Me.Text_Offset.Size = New System.Drawing.Size(128, 27)
        Me.Text_Offset.TabIndex = 214
        Me.Text_Offset.Text = "0"
        Me.Text_Offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Overlay_Offset
        '
        Me.Overlay_Offset.Font = New System.Drawing.Font("Consolas", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Overlay_Offset.Location = New System.Drawing.Point(264, 184)
        Me.Overlay_Offset.MaxLength = 8
        Me.Overlay_Offset.Name = "Overlay_Offset"
        Me.Overlay_Offset.ReadOnly = True
        Me.Overlay_Offset.Size = New System.Drawing.Size(128, 27)
        Me.Overlay_Offset.TabIndex = 215
        Me.Overlay_Offset.Text = "0"
        Me.Overlay_Offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(32, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 31)
        Me.Label2.TabIndex = 216
        Me.Label2.Text = "RAM Offset:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(32, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 31)
        Me.Label3.TabIndex = 217
        Me.Label3.Text = "Overlay Offset:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(32, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 31)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "Pointer:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'drop_group
        '
        Me.drop_group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drop_group.Enabled = False
        Me.drop_group.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drop_group.FormattingEnabled = True
        Me.drop_group.Location = New System.Drawing.Point(264, 64)
        Me.drop_group.Name = "drop_group"
        Me.drop_group.Size = New System.Drawing.Size(128, 28)
        Me.drop_group.TabIndex = 219
        '
        'form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 263)
        Me.Controls.Add(Me.drop_group)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Overlay_Offset)
        Me.Controls.Add(Me.Text_Offset)
        Me.Controls.Add(Me.PointerNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Menu_Strip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AWDS"
        Me.Menu_Strip.ResumeLayout(False)
        Me.Menu_Strip.PerformLayout()
        CType(Me.PointerNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Menu_Strip As System.Windows.Forms.MenuStrip
    Friend WithEvents menu_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Overlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Over_Overlay As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Over_Arm As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As Label
    Friend WithEvents PointerNum As NumericUpDown
    Friend WithEvents Text_Offset As TextBox
    Friend WithEvents Overlay_Offset As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents drop_group As ComboBox
End Class
