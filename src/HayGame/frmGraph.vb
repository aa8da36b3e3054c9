' Captures the form's on-screen pixels into a bitmap, then saves it as a numbered PNG or sends it
' to the printer scaled to fit the page margins. Before each capture, a timestamp label is shown
' and the three buttons are hidden, and Refresh repaints the form so the snapshot shows that
' state. Afterwards the label and buttons are restored, including in a Finally block when an
' exception is raised. GetFormImage does the copy through GDI, and the PrintPage handler reads the
' shared m_PrintBitmap field, so that field must be assigned before Print is called. The Resize
' handler enforces a minimum size and recomputes splitter positions and button placement.
Imports ComponentFactory.Krypton.Toolkit

Namespace HayGame
Public Class frmGraph

    ''' <summary>
    ''' BitBlt copies a rectangle of pixels from one device context to another; with SRCCOPY the
    ''' source pixels are written unchanged.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
            ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, _
            ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, _
            ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    ''' <summary>
    ''' The returned device context covers the whole window, including title bar and borders, and
    ''' must be handed back with ReleaseDC.
    ''' </summary>
    Private Declare Auto Function GetWindowDC Lib "user32" (ByVal hwnd As IntPtr) As IntPtr
    Private Declare Auto Function ReleaseDC Lib "user32" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    Private Const SRCCOPY As Integer = &HCC0020
    ''' <summary>
    ''' Holds the most recent capture; the PrintPage handler draws from it.
    ''' </summary>
    Private m_PrintBitmap As Bitmap
    ' Return an image of the form.
    Public Function GetFormImage(ByVal frm As Form, Optional ByVal without_buttons As Boolean = True, Optional ByVal with_decoration As Boolean = True) As Bitmap
        ' The form's Graphics supplies the resolution used for the new bitmap below.
        Dim frm_gr As Graphics = frm.CreateGraphics()
        Dim wid, hgt As Int32
        If with_decoration Then
            wid = frm.Width
            hgt = frm.Height
        Else
            wid = frm.ClientSize.Width
            hgt = frm.ClientSize.Height
        End If

        ' The copy starts at 0,0, so reducing the height cuts rows off the bottom. For example, a
        ' 600-pixel form with a 50-pixel Panel2 gives a 550-pixel image. The height removed always
        ' comes from this form's container, even when frm is another form.
        If without_buttons Then
            hgt -= KryptonSplitContainer2.Panel2.Height
        End If

        Dim bm As New Bitmap(wid, hgt, frm_gr)
        Dim bm_gr As Graphics = Graphics.FromImage(bm)
        ' GetHdc locks bm_gr, so nothing may draw through it until ReleaseHdc below.
        Dim bm_dc As IntPtr = bm_gr.GetHdc
        Dim frm_dc As IntPtr

        ' The window DC's origin is the outer top-left corner, so the copy includes decoration;
        ' the client DC's origin is the client area.
        If with_decoration Then
            frm_dc = GetWindowDC(frm.Handle)
        Else
            frm_dc = frm_gr.GetHdc
        End If

        ' This copies what is currently painted on screen, which is why callers Refresh first.
        BitBlt(bm_dc, 0, 0, wid, hgt, frm_dc, 0, 0, SRCCOPY)
        bm_gr.ReleaseHdc(bm_dc)
        ' Each DC is released through the same API that produced it.
        If Not with_decoration Then frm_gr.ReleaseHdc(frm_dc) Else ReleaseDC(frm.Handle, frm_dc)
        bm_gr.Dispose()
        frm_gr.Dispose()

        Return bm
    End Function

    ''' <summary>
    ''' WithEvents wires the PrintPage handler to every new PrintDocument assigned to this field.
    ''' </summary>
    Private WithEvents m_PrintDocument As System.Drawing.Printing.PrintDocument
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
            Handles m_PrintDocument.PrintPage
        Dim wid, hgt, x, y As Int32
        ' Compares aspect ratios to decide which margin dimension the image fills. For example, an
        ' 800x600 bitmap (1.33) on 650x900 margins (0.72) is wider, so wid is 650 and hgt is
        ' 600/800*650 = 487.5, which is rounded to 488 on assignment.
        If m_PrintBitmap.Width / m_PrintBitmap.Height > _
            e.MarginBounds.Width / e.MarginBounds.Height Then
            ' The bitmap is relatively wider. Use the full margin width.
            hgt = m_PrintBitmap.Height / m_PrintBitmap.Width * _
                e.MarginBounds.Width
            wid = e.MarginBounds.Width
        Else
            ' The bitmap is relatively taller. Use the full margin height.
            wid = m_PrintBitmap.Width / m_PrintBitmap.Height * _
                e.MarginBounds.Height
            hgt = e.MarginBounds.Height
        End If
        ' Integer division centres the image in the leftover margin space; in the example, y is
        ' the margin top plus (900-488)\2 = 206.
        x = e.MarginBounds.X + (e.MarginBounds.Width - wid) \ 2
        y = e.MarginBounds.Y + (e.MarginBounds.Height - hgt) \ 2
        e.Graphics.DrawImage(m_PrintBitmap, x, y, wid, hgt)

        ' The whole image fits on one page, so printing stops after the first page.
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Captures frm but hides and shows this form's own label and buttons. Unlike the print button,
    ''' it leaves page orientation at its default.
    ''' </summary>
    Sub PrintForm(ByVal frm As Form, _
            Optional ByVal without_buttons As Boolean = True, _
            Optional ByVal with_decoration As Boolean = True)
        ' Add the date to the form temporarily.
        With KryptonLabel2
            .Top = 1
            .Left = 1
            .Visible = True
            ' "hh" is the 12-hour clock, and the format has no AM/PM designator.
            .Text = Date.Now.ToString("hh:mm dddd, dd MMMM yyyy")
        End With

        ' Make the buttons invisible. 
        KryptonButton1.Visible = False
        KryptonButton2.Visible = False
        KryptonButton3.Visible = False

        ' Refresh to show the changes.
        Me.Refresh()

        Try
            ' Get an image of the form.
            m_PrintBitmap = GetFormImage(frm, _
                without_buttons, with_decoration)

            ' Print the bitmap.
            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            ' Print raises PrintPage, which draws m_PrintBitmap, so the bitmap must be assigned
            ' first.
            m_PrintDocument.Print()
        Finally
            ' Make the date invisible. 
            KryptonLabel2.Visible = False

            ' Make the buttons visible again. 
            KryptonButton1.Visible = True
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show the changes.
            Me.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same hide, capture and restore sequence as PrintForm but writes the image to
    ''' file_name; a Nothing image_format falls back to BMP.
    ''' </summary>
    Sub SaveFormImage(ByVal frm As Form,
        ByVal file_name As String,
        Optional ByVal without_buttons As Boolean = True,
        Optional ByVal with_decoration As Boolean = True,
        Optional ByVal image_format As System.Drawing.Imaging.ImageFormat = Nothing)
        ' Add the date to the form temporarily. 
        With KryptonLabel2
            .Top = 1
            .Left = 1
            .Visible = True
            .Text = Date.Now.ToString("hh:mm dddd, dd MMMM yyyy")
        End With

        ' Make the buttons invisible. 
        KryptonButton1.Visible = False
        KryptonButton2.Visible = False
        KryptonButton3.Visible = False

        ' Refresh to show the changes.
        Me.Refresh()

        Try
            ' Get an image of the form.
            m_PrintBitmap = GetFormImage(frm, _
                without_buttons, with_decoration)

            ' Save the result.
            If image_format Is Nothing Then image_format =
                System.Drawing.Imaging.ImageFormat.Bmp
            m_PrintBitmap.Save(file_name, image_format)
        Finally
            ' Make the date invisible. 
            KryptonLabel2.Visible = False

            ' Make the buttons visible again. 
            KryptonButton1.Visible = True
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show the changes.
            Me.Refresh()
        End Try
    End Sub
    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        ' The folder under My Documents is created on first use.
        Dim SaveFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/JALNOVIO/Hay Game Files/"

        If My.Computer.FileSystem.DirectoryExists(SaveFolder) = False Then
            My.Computer.FileSystem.CreateDirectory(SaveFolder)
        End If

        ' Numbering starts at "Graph 0.png". The loop below moves to the first name not already on
        ' disk.
        Dim file = SaveFolder & "Graph 0.png"
        Dim count = 0

        Try
            With KryptonLabel2
                .Top = 1
                .Left = 1
                .Visible = True
                .Text = Date.Now.ToString("hh:mm dddd, dd MMMM yyyy")
            End With

            ' Make the buttons invisible. 
            KryptonButton1.Visible = False
            KryptonButton2.Visible = False
            KryptonButton3.Visible = False

            ' Refresh to show the changes. 
            Me.Refresh()

            ' Print the picture.
            Dim bm As Bitmap = GetFormImage(Me, False, False)

            ' For example, if Graph 0 and Graph 1 already exist, count ends at 2 and the file is
            ' "Graph 2.png".
            While System.IO.File.Exists(file) = True
                count += 1
                file = SaveFolder & "Graph " & Convert.ToString(count).Trim() & ".png"
            End While

            ' Make the date invisible. 
            KryptonLabel2.Visible = False

            ' Make the buttons visible again. 
            KryptonButton1.Visible = True
            ' The form is restored before saving, so it looks normal while the file is written and
            ' the message box is shown. The Finally block repeats the restore for the exception
            ' path.
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show all changes.
            Me.Refresh()

            ' Save the picture.
            bm.Save(file, System.Drawing.Imaging.ImageFormat.Png)
            bm.Dispose()

            MessageBox.Show("File was saved!" & System.Environment.NewLine & System.Environment.NewLine & "* " & file, "Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Desktop.Open(SaveFolder)
        Catch ex As Exception
            ' Errors are reported to the user instead of being rethrown.
            MessageBox.Show("Exception occurred: " & ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Make the date invisible. 
            ' Make the buttons visible again. 
            KryptonLabel2.Visible = False
            KryptonButton1.Visible = True
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show the changes.
            Me.Refresh()
        End Try
    End Sub

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Try
            With KryptonLabel2
                .Top = 1
                .Left = 1
                .Visible = True
                .Text = Date.Now.ToString("hh:mm dddd, dd MMMM yyyy")
            End With

            ' Make the buttons invisible. 
            KryptonButton1.Visible = False
            KryptonButton2.Visible = False
            KryptonButton3.Visible = False

            ' Refresh to show the changes. 
            Me.Refresh()

            ' Print the picture.
            If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
            ' The previous capture was disposed just above before the field is replaced.
            m_PrintBitmap = GetFormImage(Me, False, False)

            ' Make the date invisible. 
            KryptonLabel2.Visible = False

            ' Make the buttons visible again. 
            KryptonButton1.Visible = True
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show the changes.
            Me.Refresh()

            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            With m_PrintDocument
                ' A bitmap wider than it is tall prints in landscape; a square or taller bitmap
                ' prints in portrait.
                If m_PrintBitmap.Width > m_PrintBitmap.Height Then
                    .DefaultPageSettings.Landscape = True
                Else
                    .DefaultPageSettings.Landscape = False
                End If
                .Print()
            End With

            MessageBox.Show("Result was sent to the printer!", "Hay Game", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Exception occurred: " & ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Make the date invisible. 
            ' Make the buttons visible again. 
            KryptonLabel2.Visible = False
            KryptonButton1.Visible = True
            KryptonButton2.Visible = True
            KryptonButton3.Visible = True

            ' Refresh to show the changes.
            Me.Refresh()
        End Try
    End Sub

    Private Sub KryptonButton3_Click(sender As Object, e As EventArgs) Handles KryptonButton3.Click
        Me.Close()
    End Sub
    Private Sub frmGraph_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Enforces a minimum of 600 by 600; setting Height or Width here can raise Resize again.
        If Me.Height < 600 Then Me.Height = 600
        If Me.Width < 600 Then Me.Width = 600

        ' The top splitter sits at the height of the title label, so the top panel fits it
        ' exactly.
        KryptonSplitContainer1.SplitterDistance = KryptonLabel1.Height
        ' The second container takes what remains of the first container's height after its
        ' splitter, the bottom padding and the label.
        KryptonSplitContainer2.SplitterDistance = KryptonSplitContainer1.Height - KryptonSplitContainer1.SplitterWidth - KryptonSplitContainer2.Padding.Bottom - KryptonLabel1.Height

        ' Splits the width evenly. The two settings below halve the height given to the second
        ' container's upper panel.
        KryptonSplitContainer3.SplitterDistance = (Me.Width - KryptonSplitContainer3.SplitterWidth) \ 2
        KryptonSplitContainer4.SplitterDistance = (KryptonSplitContainer2.SplitterDistance - KryptonSplitContainer4.SplitterWidth) \ 2
        KryptonSplitContainer5.SplitterDistance = (KryptonSplitContainer2.SplitterDistance - KryptonSplitContainer5.SplitterWidth) \ 2

        With KryptonButton1
            ' The buttons are placed from the right edge, each step being 1.1 times
            ' KryptonButton1's width. With a width of 80, the offsets are 264, 176 and 88 pixels.
            .Left = Me.Width - CInt(3 * (1.1 * KryptonButton1.Width))
            .Top = 1
        End With

        With KryptonButton2
            .Left = Me.Width - CInt(2 * (1.1 * KryptonButton1.Width))
            .Top = 1
        End With

        With KryptonButton3
            .Left = Me.Width - CInt(1.1 * KryptonButton1.Width)
            .Top = 1
        End With

    End Sub
End Class
End Namespace
