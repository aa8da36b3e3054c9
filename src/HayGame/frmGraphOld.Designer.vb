Namespace HayGame
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraphOld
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraphOld))
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.C1Chart2 = New C1.Win.C1Chart.C1Chart()
        Me.C1Chart3 = New C1.Win.C1Chart.C1Chart()
        Me.C1Chart4 = New C1.Win.C1Chart.C1Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.White
        Me.C1Chart1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart1.Location = New System.Drawing.Point(13, 52)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(362, 322)
        Me.C1Chart1.TabIndex = 1
        '
        'C1Chart2
        '
        Me.C1Chart2.BackColor = System.Drawing.Color.White
        Me.C1Chart2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart2.Location = New System.Drawing.Point(406, 52)
        Me.C1Chart2.Name = "C1Chart2"
        Me.C1Chart2.PropBag = resources.GetString("C1Chart2.PropBag")
        Me.C1Chart2.Size = New System.Drawing.Size(362, 322)
        Me.C1Chart2.TabIndex = 2
        '
        'C1Chart3
        '
        Me.C1Chart3.BackColor = System.Drawing.Color.White
        Me.C1Chart3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart3.Location = New System.Drawing.Point(13, 403)
        Me.C1Chart3.Name = "C1Chart3"
        Me.C1Chart3.PropBag = resources.GetString("C1Chart3.PropBag")
        Me.C1Chart3.Size = New System.Drawing.Size(362, 322)
        Me.C1Chart3.TabIndex = 3
        '
        'C1Chart4
        '
        Me.C1Chart4.BackColor = System.Drawing.Color.White
        Me.C1Chart4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.C1Chart4.Location = New System.Drawing.Point(406, 403)
        Me.C1Chart4.Name = "C1Chart4"
        Me.C1Chart4.PropBag = resources.GetString("C1Chart4.PropBag")
        Me.C1Chart4.Size = New System.Drawing.Size(362, 322)
        Me.C1Chart4.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(755, 31)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Total Cost is $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(531, 731)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 25)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(612, 731)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 25)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Print"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(693, 731)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 25)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmGraphOld
        '
        Me.ClientSize = New System.Drawing.Size(780, 764)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C1Chart4)
        Me.Controls.Add(Me.C1Chart3)
        Me.Controls.Add(Me.C1Chart2)
        Me.Controls.Add(Me.C1Chart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGraphOld"
        Me.Text = "Results"
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Chart2 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Chart3 As C1.Win.C1Chart.C1Chart
    Friend WithEvents C1Chart4 As C1.Win.C1Chart.C1Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
End Namespace
