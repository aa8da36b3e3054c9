Namespace HayGame
Partial Class Chart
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
    Friend WithEvents Chart1 As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents Chart2 As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents Chart3 As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents Chart4 As SoftwareFX.ChartFX.Lite.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintForm As System.Windows.Forms.Button
    Friend WithEvents btnSaveForm As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Chart))
        Me.Chart1 = New SoftwareFX.ChartFX.Lite.Chart()
        Me.Chart2 = New SoftwareFX.ChartFX.Lite.Chart()
        Me.Chart3 = New SoftwareFX.ChartFX.Lite.Chart()
        Me.Chart4 = New SoftwareFX.ChartFX.Lite.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnPrintForm = New System.Windows.Forms.Button()
        Me.btnSaveForm = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.AxisX.Max = 52
        Me.Chart1.AxisX.Min = 1
        Me.Chart1.AxisX.Title.Text = "Weeks of the year"
        Me.Chart1.AxisY.Grid.Color = System.Drawing.Color.Red
        Me.Chart1.AxisY.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.Chart1.AxisY.Gridlines = True
        Me.Chart1.AxisY.LabelsFormat.Decimals = 0
        Me.Chart1.AxisY.LabelsFormat.Format = SoftwareFX.ChartFX.Lite.AxisFormat.Number
        Me.Chart1.AxisY.Title.Text = "Storage (tons)"
        Me.Chart1.BorderObject = New SoftwareFX.ChartFX.Lite.DefaultBorder(SoftwareFX.ChartFX.Lite.BorderType.Raised, System.Drawing.SystemColors.ControlDarkDark)
        Me.Chart1.Chart3D = True
        Me.Chart1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart1.Gallery = SoftwareFX.ChartFX.Lite.Gallery.Lines
        Me.Chart1.Location = New System.Drawing.Point(8, 48)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.NSeries = 1
        Me.Chart1.NValues = 52
        Me.Chart1.Size = New System.Drawing.Size(450, 300)
        Me.Chart1.TabIndex = 0
        '
        'Chart2
        '
        Me.Chart2.AxisX.Max = 52
        Me.Chart2.AxisX.Min = 1
        Me.Chart2.AxisX.Title.Text = "Weeks of the year"
        Me.Chart2.AxisY.Grid.Color = System.Drawing.Color.Red
        Me.Chart2.AxisY.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.Chart2.AxisY.Gridlines = True
        Me.Chart2.AxisY.LabelsFormat.Decimals = 0
        Me.Chart2.AxisY.LabelsFormat.Format = SoftwareFX.ChartFX.Lite.AxisFormat.Number
        Me.Chart2.AxisY.Title.Text = "Hay bales (tons) per week"
        Me.Chart2.BorderObject = New SoftwareFX.ChartFX.Lite.DefaultBorder(SoftwareFX.ChartFX.Lite.BorderType.Raised, System.Drawing.SystemColors.ControlDarkDark)
        Me.Chart2.Chart3D = True
        Me.Chart2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart2.Gallery = SoftwareFX.ChartFX.Lite.Gallery.Lines
        Me.Chart2.Location = New System.Drawing.Point(464, 48)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.NSeries = 1
        Me.Chart2.NValues = 52
        Me.Chart2.Size = New System.Drawing.Size(450, 300)
        Me.Chart2.TabIndex = 1
        '
        'Chart3
        '
        Me.Chart3.AxisX.Max = 52
        Me.Chart3.AxisX.Min = 1
        Me.Chart3.AxisX.Title.Text = "Weeks of the year"
        Me.Chart3.AxisY.Grid.Color = System.Drawing.Color.Red
        Me.Chart3.AxisY.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.Chart3.AxisY.Gridlines = True
        Me.Chart3.AxisY.LabelsFormat.Decimals = 0
        Me.Chart3.AxisY.LabelsFormat.Format = SoftwareFX.ChartFX.Lite.AxisFormat.Currency
        Me.Chart3.AxisY.Title.Text = "Cost ($)"
        Me.Chart3.BorderObject = New SoftwareFX.ChartFX.Lite.DefaultBorder(SoftwareFX.ChartFX.Lite.BorderType.Raised, System.Drawing.SystemColors.ControlDarkDark)
        Me.Chart3.Chart3D = True
        Me.Chart3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart3.Gallery = SoftwareFX.ChartFX.Lite.Gallery.Lines
        Me.Chart3.Location = New System.Drawing.Point(8, 354)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.NSeries = 1
        Me.Chart3.NValues = 52
        Me.Chart3.Size = New System.Drawing.Size(450, 300)
        Me.Chart3.TabIndex = 2
        '
        'Chart4
        '
        Me.Chart4.AxisX.Max = 52
        Me.Chart4.AxisX.Min = 1
        Me.Chart4.AxisX.Title.Text = "Weeks of the year"
        Me.Chart4.AxisY.Grid.Color = System.Drawing.Color.Red
        Me.Chart4.AxisY.Grid.Style = System.Drawing.Drawing2D.DashStyle.Dash
        Me.Chart4.AxisY.Gridlines = True
        Me.Chart4.AxisY.LabelsFormat.Decimals = 0
        Me.Chart4.AxisY.LabelsFormat.Format = SoftwareFX.ChartFX.Lite.AxisFormat.Number
        Me.Chart4.AxisY.Title.Text = "Demand of bales (tons) per week"
        Me.Chart4.BorderObject = New SoftwareFX.ChartFX.Lite.DefaultBorder(SoftwareFX.ChartFX.Lite.BorderType.Raised, System.Drawing.SystemColors.ControlDarkDark)
        Me.Chart4.Chart3D = True
        Me.Chart4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart4.Gallery = SoftwareFX.ChartFX.Lite.Gallery.Lines
        Me.Chart4.Location = New System.Drawing.Point(464, 354)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.NSeries = 1
        Me.Chart4.NValues = 52
        Me.Chart4.Size = New System.Drawing.Size(450, 300)
        Me.Chart4.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(897, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Total Cost is $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 669)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Show toolbars"
        '
        'btnPrintForm
        '
        Me.btnPrintForm.Location = New System.Drawing.Point(775, 669)
        Me.btnPrintForm.Name = "btnPrintForm"
        Me.btnPrintForm.Size = New System.Drawing.Size(64, 24)
        Me.btnPrintForm.TabIndex = 5
        Me.btnPrintForm.Text = "Print"
        '
        'btnSaveForm
        '
        Me.btnSaveForm.Location = New System.Drawing.Point(705, 669)
        Me.btnSaveForm.Name = "btnSaveForm"
        Me.btnSaveForm.Size = New System.Drawing.Size(64, 24)
        Me.btnSaveForm.TabIndex = 6
        Me.btnSaveForm.Text = "Save"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(845, 669)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 24)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Close"
        '
        'Chart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(921, 702)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSaveForm)
        Me.Controls.Add(Me.btnPrintForm)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Chart"
        Me.Text = "Chart results"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
