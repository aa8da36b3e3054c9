Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO '*** for File.Exists

Namespace HayGame
''' <summary>
''' Results window with four charts; its buttons save or print a capture of the client area, without
''' the title bar and border.
''' </summary>
Public Class frmGraphOld

    <DllImport("gdi32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    ' The SRCCOPY constant specifies that the source bitmap will be
    ' copied to the destination.
    Private Const SRCCOPY As Integer = &HCC0020

    ' GetWindowDC is neeede in order to capture the entire form,
    ' including decorations.
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindowDC(ByVal hwnd As IntPtr) As IntPtr
    End Function

    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function ReleaseDC(ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    End Function

    ' Use BitBlt to create a bitmap image for a form.
    ' If with_decoration is true, use GetWindowDC to capture the
    ' entire screen region including the window decorations.
    ' Otherwise use CreateGraphics to get a graphics object for
    ' the whole client area then use BitBlt to copy that onto
    ' a Bitmap
    Public Function GetFormImage(ByVal frm As Form, Optional ByVal with_decoration As Boolean = True) As Bitmap
        Dim frm_gr As Graphics
        Dim win_gr As Graphics
        Dim bm_dest As Bitmap
        Dim dest_dc As IntPtr
        Dim win_hdc As IntPtr
        Dim wid, hgt As Integer

        frm_gr = frm.CreateGraphics()

        ' Make sure there's room in the Bitmap for the
        ' window decorations.
        If with_decoration Then
            wid = frm.Width
            hgt = frm.Height
        Else
            wid = frm.ClientSize.Width
            hgt = frm.ClientSize.Height
        End If

        ' The bitmap takes its resolution from the form's graphics.
        bm_dest = New Bitmap(wid, hgt, frm_gr)
        win_gr = Graphics.FromImage(bm_dest)

        ' win_gr must not draw while its HDC is held; the HDC is released before the bitmap is
        ' returned.
        dest_dc = win_gr.GetHdc()
        If with_decoration Then
            win_hdc = GetWindowDC(frm.Handle)
        Else
            win_hdc = frm_gr.GetHdc()
        End If

        ' The copy is taken from what is on screen, so anything covering the form at that moment
        ' appears in the image.
        BitBlt(dest_dc, 0, 0, wid, hgt, win_hdc, 0, 0, SRCCOPY)
        win_gr.ReleaseHdc(dest_dc)
        If Not with_decoration Then frm_gr.ReleaseHdc(win_hdc) Else ReleaseDC(frm.Handle, win_hdc)
        win_gr.Dispose()
        frm_gr.Dispose()

        Return bm_dest
    End Function

    ' Since m_PrintBitmap is a module-level variable we don't need to
    ' pass it to the PrintPage event handler.
    Private m_PrintBitmap As Bitmap
    ''' <summary>
    ''' WithEvents lets the PrintPage handler stay attached to each new PrintDocument assigned here.
    ''' </summary>
    Private WithEvents m_PrintDocument As PrintDocument

    ' PrintForm uses GetFormImage to get an image of the
    ' target form and then prints that image.
    Public Sub PrintForm(ByVal frm As Form, Optional ByVal with_decoration As Boolean = True)
        ' Get the image.
        m_PrintBitmap = GetFormImage(frm, with_decoration)

        ' Create a PrintDocument to print the bitmap.
        m_PrintDocument = New PrintDocument()

        m_PrintDocument.Print()
    End Sub

    ' Draw the bitmap on this page.
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        ' Center the image.
        Dim x As Integer = e.MarginBounds.X + _
            (e.MarginBounds.Width - m_PrintBitmap.Width) \ 2
        ' Integer division centres the image within the margins. With MarginBounds.X = 100, a
        ' width of 650 and a 780-wide image, x = 100 + (650 - 780) \ 2 = 35, so a wider image
        ' starts left of the margin.
        Dim y As Integer = e.MarginBounds.Y + _
            (e.MarginBounds.Height - m_PrintBitmap.Height) \ 2

        ' Draw the image onto the document.
        e.Graphics.DrawImage(m_PrintBitmap, x, y)
        ' The whole image goes on a single page.
        e.HasMorePages = False
    End Sub

    ' Save the form's image to the indicated file as type image_format.
    Public Sub SaveFormImage(ByVal frm As Form, ByVal file_name As String, _
        Optional ByVal with_decoration As Boolean = True, _
        Optional ByVal image_format As System.Drawing.Imaging.ImageFormat = Nothing)
        ' Get the image.
        m_PrintBitmap = GetFormImage(frm, with_decoration)

        ' Save the image.
        If image_format Is Nothing Then image_format = Imaging.ImageFormat.Bmp
        m_PrintBitmap.Save(file_name, image_format)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim save_folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/JALNOVIO/Hay Game Files/"
        If Not My.Computer.FileSystem.DirectoryExists(save_folder) Then
            ' Any missing parent folders are created as well.
            My.Computer.FileSystem.CreateDirectory(save_folder)
        End If
        Dim newFileName As String = save_folder & "Graph 0.png"
        Dim iFileNumber As Integer = 0

        Try
            Dim bm As Bitmap = GetFormImage(Me, False)
            ' Takes the first unused number: with Graph 0 and Graph 1 present, the file is Graph
            ' 2.png.
            While IO.File.Exists(newFileName)
                iFileNumber += 1
                newFileName = save_folder & "Graph " & Convert.ToString(iFileNumber).Trim & ".png"
            End While
            bm.Save(newFileName, Imaging.ImageFormat.Png)
            bm.Dispose()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Get the image.
            If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
            m_PrintBitmap = GetFormImage(Me, False)
            ' Create a PrintDocument to print the bitmap.
            m_PrintDocument = New PrintDocument()
            ' Prints to the default printer with no dialog. PrintPage draws m_PrintBitmap, so the
            ' bitmap must be set first.
            m_PrintDocument.Print()
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
End Namespace
