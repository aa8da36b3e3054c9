Imports SoftwareFX.ChartFX

Namespace HayGame
Public Class Chart

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private WithEvents pd As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' This draws whatever the last capture left in formImage.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage

        ' draws the image on the printed page.  The left and the top margins are 
        ' set to 100 using the .DrawImage method.  This method can easily
        ' be modified to print a specific area.

        e.Graphics.DrawImage(Me.formImage, 100, 100)

    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        'If the checkbox is checked the toolbars of the charts are visible else hidden;
        If CheckBox1.Checked = True Then
            Chart1.ToolBar = True
            Chart2.ToolBar = True
            Chart3.ToolBar = True
            Chart4.ToolBar = True
        Else
            Chart1.ToolBar = False
            Chart2.ToolBar = False
            Chart3.ToolBar = False
            Chart4.ToolBar = False
        End If
    End Sub
    Private Sub Chart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        pd = New System.Drawing.Printing.PrintDocument()
        With Me
            .StartPosition = FormStartPosition.CenterScreen
            ' The capture copies pixels from the screen, so the window must be shown and painted
            ' before the save below runs.
            .Show()
            .Refresh()
        End With

        Chart1.Refresh()
        Chart2.Refresh()
        Chart3.Refresh()
        Chart4.Refresh()
        ' Each time this window opens it saves a numbered picture without the user asking.
        Me.btnSaveForm.PerformClick()

    End Sub
    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click
        Try
            ' The page handler draws formImage, so it has to be captured before printing starts.
            GetFormImage2()
            With Me.pd
                ' Landscape suits the window, which is wider (921) than it is tall (702).
                .DefaultPageSettings.Landscape = True
                'use the .Print method to send it directly to the printer
                .Print()
            End With

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSaveForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveForm.Click
        Dim NamePNGfile As String

        NamePNGfile = My.Application.Info.DirectoryPath & "/Graph " & "0" & ".png"
        Dim fi As New System.IO.FileInfo(NamePNGfile)
        Dim i As Integer

        Try
            GetFormImage2()
            ' Numbers start at 0 and the first unused one is taken; with Graph 0.png and Graph
            ' 1.png present, the picture goes to Graph 2.png.
            i = 0
            Do While fi.Exists
                i = i + 1
                NamePNGfile = My.Application.Info.DirectoryPath & "/Graph " & Convert.ToString(i).Trim & ".png"
                fi = New System.IO.FileInfo(NamePNGfile)
            Loop
            'save the image to disk
            formImage.Save(My.Application.Info.DirectoryPath & "/Graph " & Convert.ToString(i).Trim & ".png", System.Drawing.Imaging.ImageFormat.Png)

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    ' specify a constant (RasterOp code) that will be used with the GDI32.DLL and
    ' BitBlt function calls
    Const SRCCOPY As Int32 = &HCC0020

    ' API function declaration, note that the name of the function being imported may be
    ' modified using the "Alias" keyword in the Declare statement.  This allows you to use a
    ' different name for the imported function within your program.
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal x As Integer, ByVal y As Integer, _
                    ByVal Width As Integer, ByVal Height As Integer, ByVal hdcSrc As IntPtr, ByVal xSrc As Integer, _
                    ByVal ySrc As Integer, ByVal dwRop As Integer) As Boolean

    ' class level Bitmap variable, all methods in the class have access to this bitmap
    Private formImage As Bitmap
    Private Sub GetFormImage()

        Dim g As Graphics = Me.CreateGraphics()
        Dim gSize As System.Drawing.Size

        Try
            gSize = Me.Size

            Dim leftBorder As Integer
            Dim topBorder As Integer

            ' create a Bitmap object
            formImage = New System.Drawing.Bitmap(gSize.Width, gSize.Height, g)

            ' create a Graphics object
            Dim gDest As Graphics = Graphics.FromImage(formImage)

            ' get device context (hDC) handles for both Graphics objects
            Dim hdcScreen As IntPtr = g.GetHdc()
            Dim hdcDest As IntPtr = gDest.GetHdc()

            ' determine the size of both window and client area borders
            ' for both X and Y axes
            Dim windowBorderWidth As Integer = (Me.Width - Me.ClientRectangle.Width)
            Dim windowBorderHeight As Integer = Me.Height - Me.ClientRectangle.Height

            ' calculate the actual border size (single-sided) for both X and Y axes
            leftBorder = windowBorderWidth \ 2
            topBorder = (windowBorderHeight - leftBorder)

            ' call the API BitBlt function to perform the 'bit-blit' operation that will
            ' copy the selected area from the screen into the memory Bitmap object
            BitBlt(hdcDest, 0, 0, Me.ClientRectangle.Width + windowBorderWidth, Me.ClientRectangle.Height + windowBorderHeight, hdcScreen, -leftBorder, -topBorder, SRCCOPY)

            ' free up resources by releasing both Graphic objects' hDC 
            g.ReleaseHdc(hdcScreen)
            gDest.ReleaseHdc(hdcDest)

        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This copies what is on screen over the form, so any window covering it shows up in the
    ''' picture. By default only the client area is taken.
    ''' </summary>
    Public Sub GetFormImage2(Optional ByVal fullWindow As Boolean = False)
        Try

            With Me

                Dim gWin As Graphics
                gWin = .CreateGraphics()

                If formImage IsNot Nothing Then formImage.Dispose()
                If fullWindow Then
                    formImage = New System.Drawing.Bitmap(.Width, .Height, gWin)
                Else
                    formImage = New System.Drawing.Bitmap(.ClientRectangle.Width, .ClientRectangle.Height, gWin)
                End If

                Dim gDest As Graphics = Graphics.FromImage(formImage)

                ' While an hDC is held, its Graphics object cannot be drawn on, so both handles
                ' are released before disposal below.
                Dim hdcWin As IntPtr = gWin.GetHdc
                Dim hdcDest As IntPtr = gDest.GetHdc

                If fullWindow Then

                    ' With borders of 16 in total width and 39 in total height, the copy starts 8
                    ' to the left of and 31 above the client area. The top offset counts the title
                    ' bar as well as the top edge.
                    Dim windowBorderWidth As Integer = (.Width - .ClientRectangle.Width)
                    Dim windowBorderHeight As Integer = .Height - .ClientRectangle.Height

                    ' call the API BitBlt function to perform the 'bit-blit' operation that will
                    ' copy the selected area from the screen into the memory Bitmap object
                    BitBlt(hdcDest, 0, 0, .ClientRectangle.Width + windowBorderWidth, .ClientRectangle.Height + windowBorderHeight, hdcWin, -windowBorderWidth \ 2, -(windowBorderHeight - windowBorderWidth \ 2), SRCCOPY)

                Else
                    ' copy the image area from the screen into the bitmap
                    BitBlt(hdcDest, 0, 0, .ClientRectangle.Width, .ClientRectangle.Height, hdcWin, .ClientRectangle.X, .ClientRectangle.Y, SRCCOPY)

                End If

                gWin.ReleaseHdc(hdcWin)
                gWin.Dispose()
                gDest.ReleaseHdc(hdcDest)
                gDest.Dispose()

                gWin.Dispose()

            End With
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
  
End Class
End Namespace
