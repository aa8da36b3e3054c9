' A form that stacks three chart controls vertically above a checkbox and three buttons, and saves
' or prints a picture of itself. On load it sizes, shows and repaints itself, refreshes the
' charts, then clicks the save button, so a screenshot JPEG is written on every load. Save and
' print both call GetFormImage first; it copies the form's on-screen pixels into the shared
' formImage bitmap. The PrintPage handler then draws that bitmap, so printing depends on a capture
' having just run.
Option Strict Off
Option Explicit On
Imports SoftwareFX.ChartFX
Namespace Hay_game
Public Class Chart

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Local variables
    Private WithEvents pd As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Replaced on every capture, with the previous bitmap disposed first, so it always holds the
    ''' most recent capture.
    ''' </summary>
    Private formImage As Bitmap        ' Store the form image here.

    ''' <summary>
    ''' HasMorePages is never set, so each print job is a single page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles pd.PrintPage
        ' Draw the form image at (100, 100).
        e.Graphics.DrawImage(formImage, 100, 100)
    End Sub
    ''' <summary>
    ''' Shows or hides the toolbar on all three charts together.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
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
    ''' The form is shown and refreshed before the save click because the capture copies pixels
    ''' already painted on screen.
    ''' </summary>
    Private Sub Chart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pd = New System.Drawing.Printing.PrintDocument()
        With Me
            .StartPosition = FormStartPosition.CenterScreen
            .Width = 435
            .Height = 675
            .Show()
            .Refresh()
        End With
        Chart1.Refresh()
        Chart2.Refresh()
        Chart3.Refresh()
        btnSaveForm.PerformClick()

    End Sub

    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPrintForm.Click
        Try
            ' Get the form image.
            GetFormImage()
            ' Print the form image.
            pd.Print()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the whole window, including its frame, by blitting from the client-area device
    ''' context at a negative offset. The offset assumes the left and right borders are equal and
    ''' the bottom border matches them. Example: Width 435 with client width 419 gives border_width
    ''' 16 and x 8. Height 675 with client height 636 gives border_height 39 and y 31.
    ''' </summary>
    Private Sub GetFormImage()
        ' Make an object to form the image.
        Dim gr_dest As Graphics = Me.CreateGraphics()

        Dim wid1 As Integer = Me.Size.Width
        Dim hgt1 As Integer = Me.Size.Height

        Try
            ' Make the Bitmap object to hold the image.
            If formImage IsNot Nothing Then formImage.Dispose()
            formImage = New Bitmap(wid1, hgt1, gr_dest)

            ' Make a Graphics object for the Bitmap.
            Dim gr_source As Graphics = Graphics.FromImage(formImage)

            ' Get device contexts.
            Dim dc_dest As IntPtr = gr_dest.GetHdc
            ' Each GetHdc locks its Graphics until ReleaseHdc is called, so the Graphics must not
            ' be drawn on or disposed before release.
            Dim dc_source As IntPtr = gr_source.GetHdc

            ' Copy the form.
            Const SRCCOPY As Integer = &HCC0020
            Dim border_width As Integer = Me.Width - Me.ClientRectangle.Width
            Dim border_height As Integer = Me.Height - Me.ClientRectangle.Height
            Dim x As Integer = border_width \ 2
            Dim y As Integer = border_height - x
            BitBlt(dc_source, 0, 0, Me.ClientRectangle.Width + border_width, _
                Me.ClientRectangle.Height + border_height, _
                dc_dest, -x, -y, SRCCOPY)

            ' Release the device contexts.
            gr_dest.ReleaseHdc(dc_dest)
            gr_source.ReleaseHdc(dc_source)
            gr_source.Dispose()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), _
                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Placed after the Try block so it runs whether or not the capture threw.
        gr_dest.Dispose()
    End Sub

    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, _
    ByVal nYDest As Integer, _
    ByVal nWidth As Integer, _
    ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Long

    ''' <summary>
    ''' Saves under the first unused name "Graph N.jpeg" in the startup folder, counting from 0.
    ''' Example: if Graph 0 and Graph 1 exist, the loop stops at i = 2 and Graph 2.jpeg is written.
    ''' </summary>
    Private Sub btnSaveForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSaveForm.Click
        Dim GraphFile As String = Application.StartupPath & "/Graph 0.jpeg"
        Dim FInfoG As New System.IO.FileInfo(GraphFile)

        Try
            GetFormImage()
            Dim i As Long = 0
            While FInfoG.Exists
                i += 1
                GraphFile = Application.StartupPath & "/Graph " & Convert.ToString(i).Trim & ".jpeg"
                FInfoG = New System.IO.FileInfo(GraphFile)
            End While
            formImage.Save(Application.StartupPath & "/Graph " & Convert.ToString(i).Trim & ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), _
                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Enforces a minimum size of 435 by 675 and lays out every control from the current size.
    ''' </summary>
    Private Sub Chart_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If Me.Height < 675 Then
                Me.Height = 675
            End If
            If Me.Width < 435 Then
                Me.Width = 435
            End If
            ' The height left after the 48-pixel top, two 22-pixel gaps and an 86-pixel bottom
            ' strip is split equally among the charts. Example: Height 675 gives about 165.67 per
            ' chart. With Option Strict Off, the Double positions are rounded when assigned, so
            ' Chart2.Top becomes 236.
            Dim Height1 As Double = (Me.Height - 48 - 44 - 86) / 3
            Label1.Top = 8
            Label1.Left = 8
            Label1.Width = Me.Width

            Chart1.Top = 48
            Chart1.Left = 8
            Chart1.Width = Me.Width - 32
            Chart1.Height = Height1

            Chart2.Top = 48 + Height1 + 22
            Chart2.Left = 8
            Chart2.Width = Me.Width - 32
            Chart2.Height = Height1

            Chart3.Top = 48 + 2 * Height1 + 44
            Chart3.Left = 8
            Chart3.Width = Me.Width - 32
            Chart3.Height = Height1

            ' The bottom row sits 64 pixels above the form's bottom edge. The buttons are placed
            ' 224, 152 and 80 pixels from the right edge.
            CheckBox1.Top = Me.Height - 64
            CheckBox1.Left = 8
            btnSaveForm.Top = Me.Height - 64
            btnSaveForm.Left = Me.Width - 224
            btnPrintForm.Top = Me.Height - 64
            btnPrintForm.Left = Me.Width - 152
            Button1.Top = Me.Height - 64
            Button1.Left = Me.Width - 80

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), _
           "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
End Namespace
