' An about dialog that fills its labels from the application's assembly info when it loads, then
' offers buttons that open a web page, launch the system information tool, close the dialog, or
' check for a newer release. Each action catches its own failures and shows them in an error
' message box, so the form stays open. The update button sets up an updater object, asks it
' whether a newer version exists, and only downloads after the user agrees. After a successful
' download, it offers to end the running instance.
Imports ComponentFactory.Krypton.Toolkit
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace HayGame
Public Class frmAbout
    Inherits KryptonForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        KryptonLabel3.Text = String.Format(KryptonLabel3.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        KryptonLabel4.Text = My.Application.Info.Copyright
        TextBox1.Text = My.Application.Info.Trademark

    End Sub
    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click

        Try
            ' If opening the page throws, the exception's message is shown instead.
            Desktop.Open("https://www.vendor.example/hay.html")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("The following error(s) occurred:" & System.Environment.NewLine & System.Environment.NewLine & ex.Message, "Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        Try
            ' If the tool is missing from the system directory, nothing happens and no message is
            ' shown.
            If System.IO.File.Exists(Environment.SystemDirectory & "/" & "msinfo32.exe") Then
                Dim c As New ProcessStartInfo(Environment.SystemDirectory & "/" & "msinfo32.exe")
                c.WindowStyle = ProcessWindowStyle.Normal
                c.Arguments = ""
                Dim ps As Process = Process.Start(c)
                System.Windows.Forms.Application.DoEvents()
                ' Close only releases this process handle, so the launched tool keeps running.
                ps.Close()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("The following error(s) occurred:" & System.Environment.NewLine & System.Environment.NewLine & ex.Message, "Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click

        Close()

    End Sub
    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click

        ' Every property is set before CheckUpdate is called, because the updater reads the
        ' current version and file names from it.
        Dim wu As WebUpdate.clsWebUpdate = New WebUpdate.clsWebUpdate
        wu.url = "https://www.vendor.example/download/"
        wu.updatefile = "update.txt"
        wu.setupfilename = "hg_setup.zip"
        wu.appname = "hg"
        wu.appdescription = "Hay Game"
        wu.appmajor = My.Application.Info.Version.Major
        wu.appminor = My.Application.Info.Version.Minor
        wu.appbuild = My.Application.Info.Version.Build
        wu.apprevision = My.Application.Info.Version.Revision
        wu.downloadit = False
        wu.savedownloadedfile = True
        wu.installit = True
        wu.runfilename = "hg_setup.exe"

        ' The error flag is tested before the result, so a failed check is not reported as
        ' "already the latest version".
        Dim NewVersionAvailable As Boolean = wu.CheckUpdate()
        If wu.blnError Then
            System.Windows.Forms.MessageBox.Show("The following error(s) occurred:" & System.Environment.NewLine & System.Environment.NewLine & wu.strErrorMsg, "Update Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        ElseIf NewVersionAvailable = False Then
            System.Windows.Forms.MessageBox.Show("The current version is the latest version", "Update Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        ElseIf System.Windows.Forms.MessageBox.Show("Do you want to download and install the latest version?", "Update Hay Game", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            'Download new version and start installation
            NewVersionAvailable = False
            ' The same variable now holds whether the download succeeded.
            NewVersionAvailable = wu.DownloadUpdate_Progress()

            ' A failure with the error flag set shows the updater's message, and a failure without
            ' it shows a generic one. On success, answering Yes ends the whole application
            ' immediately.
            If NewVersionAvailable = False Then
                If wu.blnError Then
                    System.Windows.Forms.MessageBox.Show("The following error(s) occurred:" & System.Environment.NewLine & System.Environment.NewLine & wu.strErrorMsg, "Update Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Else
                    System.Windows.Forms.MessageBox.Show("The download and installation failed", "Update Hay Game", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End If
            ElseIf System.Windows.Forms.MessageBox.Show("The download was successful and the installation will start soon. Do you want to close this instance?", "Update Hay Game", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                End
            End If
        End If
        ' Drops the updater reference once every branch has finished.
        wu = Nothing

    End Sub
End Class
End Namespace
