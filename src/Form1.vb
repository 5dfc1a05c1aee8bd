' Lets the user pick a folder, collects the image paths found in it and all its subfolders into
' the 1-based Filenames array, and shows them one at a time in PictureBox1. Button1_Click drives
' each load: it reloads the stored license, runs VerifyLicense to set ClientPackage, scans the
' folder, and sets totalpics and the track bar range. Button2, Button3 and TrackBar1 then move the
' shared index i through Filenames. Every image swap keeps the old Image, assigns the new one,
' then disposes the old one, so the picture box never holds a disposed image. Menu items, the link
' label and Button4 open other forms or web pages.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Raw result of Directory.GetFiles, before the extension check narrows it into Filenames.
    ''' </summary>
    Dim files As String()
    Dim file As String
    ''' <summary>
    ''' Current position in Filenames: 0 means nothing is loaded and shown images run from 1 to
    ''' totalpics; during a folder scan it also serves as the running count of accepted paths.
    ''' </summary>
    Dim i As Integer = 0
    Dim smth As String
    Dim sday As String
    ''' <summary>
    ''' Upper bound for navigation and the track bar; it can be smaller than the number of stored
    ''' paths when the 50-picture cap applies.
    ''' </summary>
    Dim totalpics As Integer = 0
    ''' <summary>
    ''' Slot 0 is never filled because the scan increments i before storing, and maxfiles keeps use
    ''' well below this array's 150001 slots.
    ''' </summary>
    Dim Filenames(150000) As String
    Dim maxfiles As Integer = 90000
    ''' <summary>
    ''' "E" picks the English "no photos" message; any other value picks the French one.
    ''' </summary>
    Dim planguage As Char = "E"c
    Dim plocaldir As String
    Dim pfilter As String
    Dim ImageTemp As Image
    Dim extension As String
    Dim pathlength As Integer
    Dim instance As DirectoryInfo
    Dim SearchOption As System.IO.SearchOption
    Dim Searchpattern As String
    ''' <summary>
    ''' 0 until VerifyLicense runs, then 1 for the demo package or 2 for a listed license key.
    ''' </summary>
    Public ClientPackage As Integer = 0
    Public ClientLicense As String = "DEMO"

    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Long, ByVal hwndCallback As Long) As Long

    ''' <summary>
    ''' The demo label and purchase button stay hidden until VerifyLicense decides which package
    ''' applies.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LinkLabel1.Text = ""
        Button4.Enabled = False
        Button4.Visible = False
    End Sub

    ''' <summary>
    ''' Lowercases both the page and the phrase for the search, then cuts the result from the
    ''' original page so the page's own casing is returned. For example, phrase "abc" in a page
    ''' "xABCx" gives b = 1 and returns "ABC"; no match or any error returns "Not Found".
    ''' </summary>
    Public Function SearchURL(ByVal URL As String, ByVal phrase As String) As String
        Dim wclient As New System.Net.WebClient()
        Dim Source As String
        Dim b As Integer
        SearchURL = "Not Found"
        Try
            Source = wclient.DownloadString(URL) ' web source
            wclient.DownloadString(URL)
            b = Source.ToLower.IndexOf(phrase.ToLower) ' find string in source code
            If b > -1 Then ' if the string found
                SearchURL = Source.Substring(b, phrase.Length) ' result
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        wclient.Dispose()
    End Function

    ''' <summary>
    ''' Overwrites the in-memory license with the persisted setting, so VerifyLicense checks
    ''' whatever was last saved.
    ''' </summary>
    Public Sub LoadSettings()

        ClientLicense = My.Settings.ClientLicense
    End Sub
    Public Sub SaveSettings()

        My.Settings.ClientLicense = ClientLicense
        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' Because the track bar runs from 1 to totalpics, its value is used directly as the Filenames
    ''' index; the totalpics check keeps an empty 0..0 bar from loading slot 0.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Try

            If totalpics > 0 Then
                i = TrackBar1.Value
                ' The old image is captured first and disposed only after the replacement is
                ' assigned, so the control never displays a disposed image.
                ImageTemp = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(Filenames(i))
                If IsNothing(ImageTemp) = False Then ImageTemp.Dispose()
                TextBox4.Text = Filenames(i)
                TextBox2.Text = i.ToString
            End If
        Catch ex As Exception
            ' i has already moved to the failing slot, so the next step continues from there while
            ' the previous picture stays on screen.
            MsgBox("file not compatible:" + Filenames(i))
        End Try
    End Sub

    ''' <summary>
    ''' Steps back one image; the i &gt; 1 test stops at the first image and never reaches the empty
    ''' slot 0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            If i > 1 Then
                i = i - 1
                ImageTemp = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(Filenames(i))
                If IsNothing(ImageTemp) = False Then ImageTemp.Dispose()
                TextBox4.Text = Filenames(i)
                TextBox2.Text = i.ToString
                ' Keeps the slider position in line with the index that the buttons changed.
                TrackBar1.Value = i

            End If
        Catch ex As Exception
            MsgBox("file not compatible:" + Filenames(i))
        End Try
    End Sub

    ''' <summary>
    ''' Steps forward one image; i &gt; 0 blocks this before any folder is loaded, and i &lt;
    ''' totalpics stops at the last allowed image, which is 50 under the demo cap even when more
    ''' paths were stored.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try

            If i < totalpics And i > 0 Then
                i = i + 1
                ImageTemp = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(Filenames(i))
                If IsNothing(ImageTemp) = False Then ImageTemp.Dispose()
                TextBox4.Text = Filenames(i)
                TextBox2.Text = i.ToString
                TrackBar1.Value = i

            End If
        Catch ex As Exception
            MsgBox("file not compatible:" + Filenames(i) + ex.ToString)

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The license is reloaded and checked on every folder pick, so ClientPackage is current
        ' before the 50-picture cap is applied below.
        LoadSettings()
        VerifyLicense()

        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath

        ' Rejects an empty or very short selected path before touching the file system.
        If TextBox1.Text.Length <= 2 Then
            MsgBox("You must enter a Valid Folder Name")
            Exit Sub
        Else
            plocaldir = TextBox1.Text
            Dim dir As New DirectoryInfo(plocaldir)

            If dir.Exists = False Then
                MsgBox("No pictures available in selected directory")

                i = 0

                TrackBar1.Minimum = 0
                TrackBar1.Maximum = 0
                TrackBar1.Value = 0

                TextBox2.Text = 0
                TextBox3.Text = 0
                TextBox4.Text = ""

                Exit Sub
            Else
                ' Each radio button narrows GetFiles to one pattern; when none of these is
                ' checked, RadioButton5 is forced on and every file is listed.
                If RadioButton1.Checked = True Then : pfilter = "*.JPG"
                ElseIf RadioButton2.Checked = True Then : pfilter = "*.BMP"
                ElseIf RadioButton3.Checked = True Then : pfilter = "*.GIF"
                ElseIf RadioButton4.Checked = True Then : pfilter = "*.JPEG"
                ElseIf RadioButton6.Checked = True Then : pfilter = "*.PCX"
                ElseIf RadioButton7.Checked = True Then : pfilter = "*.TIF"

                Else
                    RadioButton5.Checked = True
                    pfilter = "*.*"
                End If

                Try
                    ' Searches all subfolders, and any one of these exceptions abandons the whole
                    ' scan with nothing loaded.
                    files = Directory.GetFiles(plocaldir, pfilter, SearchOption.AllDirectories)

                Catch ex As PathTooLongException
                    MsgBox("Please select Path more specific path, path too long to process")
                    Exit Sub
                Catch ex2 As System.UnauthorizedAccessException
                    MsgBox("Some files in specified path have security permissions that disallow browsing them; please choose alternate path")
                    Exit Sub

                Catch ex As Exception
                    MsgBox("error:" + ex.ToString)
                    Exit Sub
                End Try

                ' i is reused here as the count of accepted files, which also becomes the index of
                ' the last one stored.
                i = 0

                For Each file In files
                    Try
                        pathlength = file.Length
                        If pathlength > 4 Then
                            ' Only the last three characters are compared, so "b.jpeg" yields
                            ' "peg" and "b.tiff" yields "iff"; an extension is accepted only when
                            ' it is written all uppercase or all lowercase.
                            extension = file.Substring(pathlength - 3, 3)

                            If extension = "BMP" Or extension = "bmp" Or extension = "gif" Or extension = "GIF" Or extension = "jpg" Or extension = "JPG" Or extension = "peg" Or extension = "PEG" Or extension = "TIF" Or extension = "tif" Or extension = "IFF" Or extension = "iff" Or extension = "PCX" Or extension = "pcx" Then
                                ' Files beyond maxfiles are skipped without a message.
                                If i < maxfiles Then

                                    i = i + 1

                                    Filenames(i) = file
                                End If

                            End If
                        End If

                    Catch ex As Exception
                    End Try
                Next file


                ' No accepted file: the index, track bar and text boxes are reset to the empty
                ' state.
                If i < 1 Then
                    i = 0

                    TrackBar1.Minimum = 0
                    TrackBar1.Maximum = 0
                    TrackBar1.Value = 0

                    TextBox2.Text = 0
                    TextBox3.Text = 0
                    TextBox4.Text = ""
                    If planguage = "E" Then
                        MsgBox("No photos available in selected directory")
                    Else
                        MsgBox("Aucune photo disponible dans le repertoire")
                    End If
                Else
                    ' Under the demo package, at most the first 50 stored paths can be reached,
                    ' even though i counted more.
                    If ClientPackage = 1 And i > 50 Then
                        totalpics = 50
                        MsgBox("DEMO version is limited to 50 pics")
                    Else
                        totalpics = i
                    End If

                    TrackBar1.Minimum = 1
                    TrackBar1.Maximum = totalpics
                    TrackBar1.Value = 1

                    TextBox3.Text = totalpics.ToString

                    ' Shows the first image and resets the index to 1, matching the track bar
                    ' value set above.
                    If i > 0 Then
                        i = 1
                        ImageTemp = PictureBox1.Image
                        PictureBox1.Image = Image.FromFile(Filenames(i))
                        If IsNothing(ImageTemp) = False Then ImageTemp.Dispose()

                        TextBox4.Text = Filenames(i)
                        TextBox2.Text = 1.ToString

                    End If
                End If
            End If
        End If

    End Sub

   
    ''' <summary>
    ''' Sets ClientPackage from ClientLicense and shows or hides the purchase controls to match.
    ''' </summary>
    Private Sub VerifyLicense()
        'License Verification

        Dim usrlicense As String


        ' Defaults to the demo package until a key matches.
        ClientPackage = 1

        usrlicense = ClientLicense

        ' The stored key must equal one of the fixed strings below exactly.
        Select Case usrlicense

            Case "A3CDE%GH_J3VM0@P", "-GY(Y$GEBH%4YL@G", "G(YGY.GEB6%EY(@K", "QGY$YU&E(HHGWU@G", _
                 "-GY@YF$&%HHE.U@]", "FGW_YAG#BHH(KW@G", "A-Y.YUGEB(HE(U@G", "XG3GYU&EVQKEYU@E", _
                 "ANYGY#GEB%HEYU@S", "(GY-Y.GEBH.EYU@G", "A&Y$_U%EB63EYU@G", "2GY9Y3G.BZJ$YP@G", _
                 "A4YG?(GE@3HQ%U@G", "AGY&YU-E#HQEYU@G", "9GY.YUG_B&HEYU@G", "SG@GMU%E>H&EY@@<", _
                 "AG/GY/GE&H$EY<@G", "YGYG4/G4BZH>YU@G", "AGYG6U?EB#%EYU@@", "2GY-&UG%BHH&YU@>", _
                 "AGYN@UGEB.HE#U@G", "AG#GY%GE.HHEYU@C", "A_YGY_GEBH_EYU@G", "0G4GYU?4B.5EYU@J", _
                 "ANY4?U&EB.H%YU@;", "7GYG-UGEB&8EYU@G", "A7YGY8.EBH^EY%@G", "7GYGY?GEB?HE!U@G", _
                 "AGBGYU%8LH/E8[@G", "9G4GY>GEB@8EZU@[", "AGY%YUG.B_LE*U@[", "FGB.YU.4BHH(YU@G", _
                 "A8Y@YU0EB?HEQU@G", "A74BYUG&BH5EYU@G", "7G/GYU/4BHV&SU@*", "DG2GY%GEB(H^YU@G", _
                 "AV_(YUG&(H8EY&@G", "A_YG&UL/B9%YU(@X", "FGY%Y/LEB&HE(U@L", "M&YG/UG%B>HE&U@L"

                ' A listed key unlocks package 2, which lifts the picture cap and hides the demo
                ' label and purchase button.
                ClientPackage = 2

                LinkLabel1.Text = ""
                Button4.Enabled = False
                Button4.Visible = False
            ' Any other key falls back to demo; ClientLicense is reset to "DEMO" in memory only,
            ' since nothing is saved here.
            Case Else
                MsgBox("DEMO License (Max 50 pics) ")
                ClientPackage = 1
                ClientLicense = "DEMO"
                usrlicense = "DEMO"
                LinkLabel1.Text = "DEMO VERSION"
                Button4.Enabled = True
                Button4.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Hands the current image's path to Process.Start so the system opens it with its associated
    ''' program.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If i > 0 Then
            System.Diagnostics.Process.Start(Filenames(i))
        End If

    End Sub

    ''' <summary>
    ''' Opens the purchase page in the default browser.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://vendor.example/Software/QuickPix/Purchase")

    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub
    Private Sub LicenseActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MsgBox("QuickPix")

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Diagnostics.Process.Start("http://www.vendor.example/Software/QuickPix")

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

    End Sub
    Public configfile As StreamWriter
    Dim frm3 As Form3
    Dim frm2 As Form2
    Dim frm1 As Form1

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    Private Sub SupportWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportWebsiteToolStripMenuItem.Click

        System.Diagnostics.Process.Start("http://www.vendor.example/Software/QuickPix")

    End Sub

    ''' <summary>
    ''' Opens Form3 only when none exists yet or the earlier one was closed and disposed; while one
    ''' is still open, the click does nothing.
    ''' </summary>
    Private Sub ActivateLicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateLicenseToolStripMenuItem.Click

        If IsNothing(frm3) = False Then
            If frm3.IsDisposed = True Then
                Me.SendToBack() 'Me is the form, you can change it to any other form you want
                frm3 = New Form3
                frm3.Show()
            End If
        Else
            Me.SendToBack() 'Me is the form, you can change it to any other form you want
            frm3 = New Form3
            frm3.Show()
        End If

    End Sub

    ''' <summary>
    ''' If Application.Exit throws, every process with this program's name is offered for forced
    ''' termination, one confirmation at a time.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim instanceArray As Process()
        Dim instance As Process
        Dim MsgBoxResult As MsgBoxResult
        Try
            Application.Exit()
        Catch ex As Exception
            instanceArray = Process.GetProcessesByName("QuickPix")
            For Each instance In instanceArray
                MsgBox("Error:" + ex.ToString)
                MsgBoxResult = MsgBox("Error T15 QuickPix Encountered An Error When Exiting, Do you wish to Exit " & instance.ProcessName & "?", vbYesNo, "QuickPix Error")
                If (MsgBoxResult = MsgBoxResult.Yes) Then
                    instance.Kill()
                End If
            Next
        End Try

    End Sub

    ''' <summary>
    ''' Same single-instance rule as for Form3; the new Form2 is given the current license text to
    ''' display.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        If IsNothing(frm2) = False Then
            If frm2.IsDisposed = True Then
                Me.SendToBack() 'Me is the form, you can change it to any other form you want
                frm2 = New Form2
                frm2.TextBox1.Text = ClientLicense
                frm2.Show()
            End If
        Else
            Me.SendToBack() 'Me is the form, you can change it to any other form you want
            frm2 = New Form2
            frm2.TextBox1.Text = ClientLicense
            frm2.Show()
        End If

    End Sub


    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The purchase button, shown only in demo mode, opens the purchase page.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        System.Diagnostics.Process.Start("http://www.vendor.example/Software/QuickPix/Purchase")

    End Sub
   
End Class
