<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtab_modemail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtab_modemail))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.c1editor = New C1.Win.C1Editor.C1Editor()
        Me.C1EditorToolStripStyle2 = New C1.Win.C1Editor.ToolStrips.C1EditorToolStripStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.C1EditorToolStripStyle1 = New C1.Win.C1Editor.ToolStrips.C1EditorToolStripStyle()
        Me.txtsubject = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtcod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_close = New System.Windows.Forms.Button()
        Me.bt_apagar = New System.Windows.Forms.Button()
        Me.bt_gravar = New System.Windows.Forms.Button()
        Me.txtestado = New System.Windows.Forms.TextBox()
        Me.bt_novo = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1editor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(5, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(659, 527)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(651, 501)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tabela"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.c1editor)
        Me.GroupBox2.Controls.Add(Me.C1EditorToolStripStyle2)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(647, 435)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'c1editor
        '
        Me.c1editor.BackColor = System.Drawing.Color.White
        Me.c1editor.Location = New System.Drawing.Point(6, 44)
        Me.c1editor.Name = "c1editor"
        Me.c1editor.Size = New System.Drawing.Size(635, 385)
        Me.c1editor.TabIndex = 8
        Me.c1editor.Xml = resources.GetString("c1editor.Xml")
        '
        'C1EditorToolStripStyle2
        '
        Me.C1EditorToolStripStyle2.Editor = Me.c1editor
        Me.C1EditorToolStripStyle2.Location = New System.Drawing.Point(3, 16)
        Me.C1EditorToolStripStyle2.Name = "C1EditorToolStripStyle2"
        Me.C1EditorToolStripStyle2.Size = New System.Drawing.Size(641, 25)
        Me.C1EditorToolStripStyle2.TabIndex = 7
        Me.C1EditorToolStripStyle2.Text = "C1EditorToolStripStyle2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.C1EditorToolStripStyle1)
        Me.GroupBox1.Controls.Add(Me.txtsubject)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtcod)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(647, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'C1EditorToolStripStyle1
        '
        Me.C1EditorToolStripStyle1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.C1EditorToolStripStyle1.Dock = System.Windows.Forms.DockStyle.None
        Me.C1EditorToolStripStyle1.Editor = Nothing
        Me.C1EditorToolStripStyle1.Location = New System.Drawing.Point(-124, -444)
        Me.C1EditorToolStripStyle1.Name = "C1EditorToolStripStyle1"
        Me.C1EditorToolStripStyle1.Size = New System.Drawing.Size(1009, 25)
        Me.C1EditorToolStripStyle1.TabIndex = 8
        Me.C1EditorToolStripStyle1.Text = "C1EditorToolStripStyle1"
        '
        'txtsubject
        '
        Me.txtsubject.Location = New System.Drawing.Point(80, 40)
        Me.txtsubject.Name = "txtsubject"
        Me.txtsubject.Size = New System.Drawing.Size(455, 20)
        Me.txtsubject.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Assunto"
        '
        'txtcod
        '
        Me.txtcod.Location = New System.Drawing.Point(80, 16)
        Me.txtcod.Name = "txtcod"
        Me.txtcod.Size = New System.Drawing.Size(56, 20)
        Me.txtcod.TabIndex = 1
        Me.txtcod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'bt_close
        '
        Me.bt_close.Location = New System.Drawing.Point(603, 536)
        Me.bt_close.Name = "bt_close"
        Me.bt_close.Size = New System.Drawing.Size(58, 21)
        Me.bt_close.TabIndex = 7
        Me.bt_close.TabStop = False
        Me.bt_close.Text = "&Cancelar"
        '
        'bt_apagar
        '
        Me.bt_apagar.Location = New System.Drawing.Point(539, 536)
        Me.bt_apagar.Name = "bt_apagar"
        Me.bt_apagar.Size = New System.Drawing.Size(58, 21)
        Me.bt_apagar.TabIndex = 6
        Me.bt_apagar.TabStop = False
        Me.bt_apagar.Text = "&Apagar"
        '
        'bt_gravar
        '
        Me.bt_gravar.Location = New System.Drawing.Point(475, 536)
        Me.bt_gravar.Name = "bt_gravar"
        Me.bt_gravar.Size = New System.Drawing.Size(58, 21)
        Me.bt_gravar.TabIndex = 7
        Me.bt_gravar.Text = "&Gravar"
        '
        'txtestado
        '
        Me.txtestado.BackColor = System.Drawing.SystemColors.Info
        Me.txtestado.Location = New System.Drawing.Point(539, 3)
        Me.txtestado.Name = "txtestado"
        Me.txtestado.ReadOnly = True
        Me.txtestado.Size = New System.Drawing.Size(72, 20)
        Me.txtestado.TabIndex = 4
        Me.txtestado.TabStop = False
        '
        'bt_novo
        '
        Me.bt_novo.Location = New System.Drawing.Point(411, 536)
        Me.bt_novo.Name = "bt_novo"
        Me.bt_novo.Size = New System.Drawing.Size(58, 21)
        Me.bt_novo.TabIndex = 4
        Me.bt_novo.TabStop = False
        Me.bt_novo.Text = "&Novo"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(721, 275)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 30)
        Me.Button1.TabIndex = 8
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Cancelar"
        '
        'frmtab_modemail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(791, 561)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_novo)
        Me.Controls.Add(Me.txtestado)
        Me.Controls.Add(Me.bt_gravar)
        Me.Controls.Add(Me.bt_apagar)
        Me.Controls.Add(Me.bt_close)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmtab_modemail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabela de Modelos de Emails"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.c1editor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtestado As System.Windows.Forms.TextBox
    Friend WithEvents txtcod As System.Windows.Forms.TextBox
    Friend WithEvents bt_close As System.Windows.Forms.Button
    Friend WithEvents bt_apagar As System.Windows.Forms.Button
    Friend WithEvents bt_gravar As System.Windows.Forms.Button
    Friend WithEvents bt_novo As System.Windows.Forms.Button
    Friend WithEvents C1EditorToolStripStyle1 As C1.Win.C1Editor.ToolStrips.C1EditorToolStripStyle
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents C1EditorToolStripStyle2 As C1.Win.C1Editor.ToolStrips.C1EditorToolStripStyle
    Friend WithEvents c1editor As C1.Win.C1Editor.C1Editor
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtsubject As System.Windows.Forms.TextBox
End Class
