' Shows three charts in one form and captures the form's on-screen pixels into the shared
' formImage bitmap, which is then printed or saved as a numbered JPEG. Chart_Load sizes and paints
' the form, refreshes the charts, then triggers the save button, so each load writes a new file.
' GetFormImage must run before printing or saving because both read formImage. Chart_Resize keeps
' a minimum size and stacks the charts at equal heights.
Namespace Hay_game
Public Class Chart
    ''' <summary>
    ''' Written only by GetFormImage, which disposes the previous bitmap first; read by pd_PrintPage
    ''' and the save handler.
    ''' </summary>
    Private formImage As Bitmap
    ''' <summary>
    ''' Created in Chart_Load; WithEvents attaches pd_PrintPage when it is assigned there.
    ''' </summary>
    Private WithEvents pd As System.Drawing.Printing.PrintDocument

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, _
        ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, _
        ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, _
        ByVal dwRop As Integer) As Long

    Private Sub pd_PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        ' Draws the last captured bitmap 100 units from the page's top-left corner.
        e.Graphics.DrawImage(formImage, 100, 100)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Chart1.ToolBar = True
            Chart2.ToolBar = True
            Chart3.ToolBar = True
        Else
            Chart1.ToolBar = False
            Chart2.ToolBar = False
            Chart3.ToolBar = False
        End If
    End Sub

    ''' <summary>
    ''' The form is shown and refreshed before the charts are redrawn, because the save at the end
    ''' copies whatever is painted on screen.
    ''' </summary>
    Private Sub Chart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pd = New System.Drawing.Printing.PrintDocument
        With Me
            .StartPosition = FormStartPosition.CenterScreen
            .Width = 435
            .Height = 675
            .Show()
            .Refresh()
        End With
        ' When we come to this form, we want to draw the charts
        Chart1.Refresh()
        Chart2.Refresh()
        Chart3.Refresh()
        ' Runs the save handler as if clicked, writing a new numbered JPEG on every load.
        btnSaveForm.PerformClick()      ' Save the chart as a jpeg
    End Sub


    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click
        Try
            ' The capture must come first, since PrintPage draws formImage.
            Call GetFormImage()
            pd.Print()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GetFormImage()
        Dim g As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        Try
            If formImage IsNot Nothing Then formImage.Dispose()
            ' The bitmap takes the form's outer size, including its frame.
            formImage = New Bitmap(s.Width, s.Height, g)
            Dim mg As Graphics = Graphics.FromImage(formImage)
            Dim dc1 As IntPtr = g.GetHdc
            Dim dc2 As IntPtr = mg.GetHdc
            ' Frame sizes come from the outer size minus the client size. For example, width 435
            ' with client width 419 gives Frmdif 16 and FrmdifO 8. Height 675 with client height
            ' 637 gives FrmdifV 38 and FrmdifOV 30.
            Dim Frmdif As Integer = Me.Width - Me.ClientRectangle.Width
            Dim FrmdifV As Integer = Me.Height - Me.ClientRectangle.Height
            Dim FrmdifO As Integer = (Frmdif \ 2)
            Dim FrmdifOV As Integer = (FrmdifV - FrmdifO)
            ' The source origin is moved left and up by one side border and the top frame, so the
            ' copy starts at the outer corner rather than the client corner.
            BitBlt(dc2, 0, 0, Me.ClientRectangle.Width + Frmdif, _
                Me.ClientRectangle.Height + FrmdifV, _
                dc1, 0 - FrmdifO, 0 - FrmdifOV, 13369376)
            ' Both handles are released before mg is disposed.
            g.ReleaseHdc(dc1)
            mg.ReleaseHdc(dc2)
            mg.Dispose()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs outside the Try, so g is disposed even after an error.
        g.Dispose()
    End Sub

    Private Sub btnSaveForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveForm.Click
        ' See if the file already exists
        Dim filename As String = Application.StartupPath + "\Graph 0.jpeg"
        Dim fi As New IO.FileInfo(filename)

        Try
            Call GetFormImage()

            ' Find the next available filename
            Dim i As Long = 0
            ' Counts up from Graph 0. If Graph 0 and Graph 1 exist, i ends at 2.
            Do While fi.Exists
                i = i + 1
                filename = Application.StartupPath + "\Graph " + Convert.ToString(i).Trim + ".jpeg"
                fi = New IO.FileInfo(filename)
            Loop

            ' Save the file
            formImage.Save(Application.StartupPath + "\Graph " + Convert.ToString(i).Trim + ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Chart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If Me.Height < 675 Then Me.Height = 675
            If Me.Width < 435 Then Me.Width = 435
            ' Splits the remaining height into three charts: 48 for the top offset, 44 for two
            ' 22-pixel gaps, and 86 for the bottom row. At height 675, w is 497/3, about 165.67.
            Dim w As Double = (Me.Height - 48 - 44 - 86) / 3
            Label1.Top = 8 : Label1.Left = 8 : Label1.Width = Me.Width
            Chart1.Top = 48 : Chart1.Left = 8 : Chart1.Width = Me.Width - 32 : Chart1.Height = w
            Chart2.Top = 48 + w + 22 : Chart2.Left = 8 : Chart2.Width = Me.Width - 32 : Chart2.Height = w
            ' With that w, Chart3 sits at about 423.33 and ends 86 above the bottom.
            Chart3.Top = 48 + 2 * w + 44 : Chart3.Left = 8 : Chart3.Width = Me.Width - 32 : Chart3.Height = w
            CheckBox1.Top = Me.Height - 64 : CheckBox1.Left = 8
            ' The buttons are right-aligned 72 pixels apart on a row 64 above the bottom edge.
            btnSaveForm.Top = Me.Height - 64 : btnSaveForm.Left = Me.Width - 224
            btnPrintForm.Top = Me.Height - 64 : btnPrintForm.Left = Me.Width - 152
            Button1.Top = Me.Height - 64 : Button1.Left = Me.Width - 80
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
End Namespace
