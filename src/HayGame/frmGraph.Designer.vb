Namespace HayGame
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonSplitContainer2 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonSplitContainer3 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonSplitContainer4 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.C1Chart3 = New C1.Win.C1Chart.C1Chart()
        Me.KryptonSplitContainer5 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.C1Chart2 = New C1.Win.C1Chart.C1Chart()
        Me.C1Chart4 = New C1.Win.C1Chart.C1Chart()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel2.SuspendLayout()
        Me.KryptonSplitContainer2.SuspendLayout()
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel2.SuspendLayout()
        Me.KryptonSplitContainer3.SuspendLayout()
        CType(Me.KryptonSplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer4.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer4.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer4.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer4.Panel2.SuspendLayout()
        Me.KryptonSplitContainer4.SuspendLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel2.SuspendLayout()
        Me.KryptonSplitContainer5.SuspendLayout()
        CType(Me.C1Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonSplitContainer1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(978, 944)
        Me.KryptonPanel.TabIndex = 0
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.IsSplitterFixed = True
        Me.KryptonSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        Me.KryptonSplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer1.Panel1
        '
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.KryptonLabel1)
        '
        'KryptonSplitContainer1.Panel2
        '
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.KryptonSplitContainer2)
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(978, 944)
        Me.KryptonSplitContainer1.SplitterDistance = 51
        Me.KryptonSplitContainer1.TabIndex = 0
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.AutoSize = False
        Me.KryptonLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonLabel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonLabel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(978, 51)
        Me.KryptonLabel1.StateNormal.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel1.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel1.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Total Cost is $"
        '
        'KryptonSplitContainer2
        '
        Me.KryptonSplitContainer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer2.IsSplitterFixed = True
        Me.KryptonSplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonSplitContainer2.Name = "KryptonSplitContainer2"
        Me.KryptonSplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer2.Panel1
        '
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.KryptonSplitContainer3)
        '
        'KryptonSplitContainer2.Panel2
        '
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonLabel2)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonButton3)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonButton2)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonButton1)
        Me.KryptonSplitContainer2.Size = New System.Drawing.Size(978, 888)
        Me.KryptonSplitContainer2.SplitterDistance = 838
        Me.KryptonSplitContainer2.TabIndex = 0
        '
        'KryptonSplitContainer3
        '
        Me.KryptonSplitContainer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonSplitContainer3.Name = "KryptonSplitContainer3"
        '
        'KryptonSplitContainer3.Panel1
        '
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.KryptonSplitContainer4)
        '
        'KryptonSplitContainer3.Panel2
        '
        Me.KryptonSplitContainer3.Panel2.Controls.Add(Me.KryptonSplitContainer5)
        Me.KryptonSplitContainer3.Size = New System.Drawing.Size(978, 838)
        Me.KryptonSplitContainer3.SplitterDistance = 474
        Me.KryptonSplitContainer3.SplitterWidth = 15
        Me.KryptonSplitContainer3.TabIndex = 0
        '
        'KryptonSplitContainer4
        '
        Me.KryptonSplitContainer4.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonSplitContainer4.Name = "KryptonSplitContainer4"
        Me.KryptonSplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer4.Panel1
        '
        Me.KryptonSplitContainer4.Panel1.Controls.Add(Me.C1Chart1)
        '
        'KryptonSplitContainer4.Panel2
        '
        Me.KryptonSplitContainer4.Panel2.Controls.Add(Me.C1Chart3)
        Me.KryptonSplitContainer4.Size = New System.Drawing.Size(474, 838)
        Me.KryptonSplitContainer4.SplitterDistance = 407
        Me.KryptonSplitContainer4.SplitterWidth = 15
        Me.KryptonSplitContainer4.TabIndex = 0
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.White
        Me.C1Chart1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1Chart1.Location = New System.Drawing.Point(0, 0)
        Me.C1Chart1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(474, 407)
        Me.C1Chart1.TabIndex = 0
        '
        'C1Chart3
        '
        Me.C1Chart3.BackColor = System.Drawing.Color.White
        Me.C1Chart3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1Chart3.Location = New System.Drawing.Point(0, 0)
        Me.C1Chart3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1Chart3.Name = "C1Chart3"
        Me.C1Chart3.PropBag = resources.GetString("C1Chart3.PropBag")
        Me.C1Chart3.Size = New System.Drawing.Size(474, 416)
        Me.C1Chart3.TabIndex = 0
        '
        'KryptonSplitContainer5
        '
        Me.KryptonSplitContainer5.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonSplitContainer5.Name = "KryptonSplitContainer5"
        Me.KryptonSplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer5.Panel1
        '
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.C1Chart2)
        '
        'KryptonSplitContainer5.Panel2
        '
        Me.KryptonSplitContainer5.Panel2.Controls.Add(Me.C1Chart4)
        Me.KryptonSplitContainer5.Size = New System.Drawing.Size(489, 838)
        Me.KryptonSplitContainer5.SplitterDistance = 407
        Me.KryptonSplitContainer5.SplitterWidth = 15
        Me.KryptonSplitContainer5.TabIndex = 0
        '
        'C1Chart2
        '
        Me.C1Chart2.BackColor = System.Drawing.Color.White
        Me.C1Chart2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1Chart2.Location = New System.Drawing.Point(0, 0)
        Me.C1Chart2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1Chart2.Name = "C1Chart2"
        Me.C1Chart2.PropBag = resources.GetString("C1Chart2.PropBag")
        Me.C1Chart2.Size = New System.Drawing.Size(489, 407)
        Me.C1Chart2.TabIndex = 0
        '
        'C1Chart4
        '
        Me.C1Chart4.BackColor = System.Drawing.Color.White
        Me.C1Chart4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1Chart4.Location = New System.Drawing.Point(0, 0)
        Me.C1Chart4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1Chart4.Name = "C1Chart4"
        Me.C1Chart4.PropBag = resources.GetString("C1Chart4.PropBag")
        Me.C1Chart4.Size = New System.Drawing.Size(489, 416)
        Me.C1Chart4.TabIndex = 0
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonLabel2.Location = New System.Drawing.Point(1, 1)
        Me.KryptonLabel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(6, 2)
        Me.KryptonLabel2.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Values.Text = ""
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(825, 3)
        Me.KryptonButton3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(135, 38)
        Me.KryptonButton3.TabIndex = 2
        Me.KryptonButton3.Values.Text = "Close"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.Location = New System.Drawing.Point(681, 3)
        Me.KryptonButton2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(135, 38)
        Me.KryptonButton2.TabIndex = 1
        Me.KryptonButton2.Values.Text = "Print"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(537, 3)
        Me.KryptonButton1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(135, 38)
        Me.KryptonButton1.TabIndex = 0
        Me.KryptonButton1.Values.Text = "Save"
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 944)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmGraph"
        Me.Text = "Graphical Results"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel2.ResumeLayout(False)
        Me.KryptonSplitContainer2.Panel2.PerformLayout()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.ResumeLayout(False)
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.ResumeLayout(False)
        CType(Me.C1Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonSplitContainer1 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonSplitContainer2 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonSplitContainer3 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonSplitContainer4 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Chart3 As C1.Win.C1Chart.C1Chart
    Friend WithEvents KryptonSplitContainer5 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents C1Chart2 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Chart4 As C1.Win.C1Chart.C1Chart
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
End Namespace
