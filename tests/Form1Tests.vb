Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the main window through its own handlers, as a user does, on photo folders made in a
''' temporary folder. Each test works on the default instance of Form1 (the program's main
''' window, which the activation form reaches by that name) and disposes it at the end.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder under the temp
    ''' path; the random name keeps repeated or parallel runs apart.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "QuickPixTests-" & Path.GetRandomFileName())
    ''' <summary>
    ''' Modal dialogs pump messages on this thread, so this timer still ticks while a handler waits
    ''' in ShowDialog or a message box, and its Tick answers them.
    ''' </summary>
    Private WithEvents dialogTimer As New Timer With {.Interval = 50}
    ''' <summary>The text of each message box the handlers showed, in order.</summary>
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        ' The timer starts here, before any handler can open a dialog; otherwise the first modal
        ' dialog would wait with no one to close it.
        Directory.CreateDirectory(root)
        dialogTimer.Start()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, so every form the test opened is gone before the next
    ''' test starts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialogTimer.Dispose()
        ' The list is copied first because disposing a form removes it from Application.OpenForms
        ' while the loop runs.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        ' Clearing the default instance makes the next read of My.Forms.Form1 build a new window
        ' instead of returning this disposed one.
        Global.QuickPix.My.MyProject.Forms.Form1 = Nothing
        Directory.Delete(root, True)
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs: a message box is read and closed; the folder dialog is closed,
    ''' which leaves the SelectedPath the test set, as if the user had picked that folder.
    ''' </summary>
    Private Sub dialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogTimer.Tick
        ' The list is copied again here, since closing a modal form changes OpenForms during the
        ' loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.Modal Then
                ' A form whose type has a private msgbox_text field counts as a message box and
                ' its text is recorded; any other modal form, such as the folder dialog, is only
                ' closed.
                Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then messages.Add(CStr(text.GetValue(open)))
                ' Closing ends that form's ShowDialog, so control returns to the handler that
                ' opened it.
                open.Close()
            End If
        Next
    End Sub

    Private Function ShownForm() As Form1
        ' The default instance is built on first read; it is shown because PerformClick raises
        ' Click only on a button that can be selected, which needs a visible form.
        Dim main As Form1 = Global.QuickPix.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>Writes small images under the root; names may hold a subfolder.</summary>
    Private Function MakePhotos(ByVal ParamArray names As String()) As String
        For Each name As String In names
            ' A name such as trip\b.gif places the file in a subfolder, which the next line
            ' creates.
            Dim target As String = Path.Combine(root, name)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            ' A tiny blank bitmap keeps each file small but still loadable as an image.
            Using photo As New Bitmap(8, 6)
                photo.Save(target)
            End Using
        Next
        ' The root is returned rather than a subfolder, so Browse starts at the top and has to
        ' find nested photos.
        Return root
    End Function

    Private Sub Browse(ByVal main As Form1, ByVal folder As String)
        ' The timer closes the folder dialog that Button1 opens, and the dialog keeps this path as
        ' its result.
        main.FolderBrowserDialog1.SelectedPath = folder
        main.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Start_OpensMainWindowWithLogoAndHidesPurchase()
        ' purchaseShown starts as True, so the assertion fails if the timer never ran.
        Dim isDefaultInstance As Boolean, logo As Size, purchaseShown As Boolean = True, link As String = Nothing
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    ' The timer is stopped first so that the inspection runs only
                                    ' once.
                                    closer.Stop()
                                    Dim main As Form1 = Application.OpenForms.OfType(Of Form1)().Single()
                                    ' The window opened at startup must be the default instance,
                                    ' because Form3 writes to Form1 by that name.
                                    isDefaultInstance = main Is Global.QuickPix.My.MyProject.Forms.Form1
                                    logo = main.PictureBox3.Image.Size
                                    purchaseShown = main.Button4.Visible
                                    link = main.LinkLabel1.Text
                                    main.Close()
                                End Sub
        closer.Start()

        ' This runs the program's own startup with no arguments and returns only after the closer
        ' has closed the main window.
        Global.QuickPix.My.MyProject.Application.Run(New String() {})

        Assert.True(isDefaultInstance)
        Assert.Equal(New Size(149, 61), logo)
        Assert.False(purchaseShown)
        ' Before any Browse the link has no text; the demo label appears only after a licence
        ' check.
        Assert.Equal("", link)
    End Sub

    <Fact>
    Public Sub Browse_ListsPhotosOfAllSubfolders_InTheDemoPackage()
        Dim main As Form1 = ShownForm()
        ' Three photos at three depths plus a text file: a count of 3 shows that subfolders are
        ' searched and that the text file is skipped.
        Dim folder As String = MakePhotos("a.jpg", Path.Combine("trip", "b.gif"), Path.Combine("trip", "day2", "c.bmp"))
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not a photo")

        Browse(main, folder)

        ' Browse checks the licence first, so the demo notice is the only message.
        Assert.Equal(New String() {"DEMO License (Max 50 pics) "}, messages)
        Assert.Equal("DEMO VERSION", main.LinkLabel1.Text)
        Assert.True(main.Button4.Visible)
        Assert.Equal(folder, main.TextBox1.Text)
        ' TextBox2 holds the 1-based position, TextBox3 the total and TextBox4 the path of the
        ' photo shown.
        Assert.Equal("1", main.TextBox2.Text)
        Assert.Equal("3", main.TextBox3.Text)
        Assert.StartsWith(folder, main.TextBox4.Text)
        Assert.NotNull(main.PictureBox1.Image)
        Assert.Equal(3, main.TrackBar1.Maximum)
    End Sub

    <Fact>
    Public Sub Browse_RejectsNoFolder_AFolderWithoutPhotos_AndAMissingFolder()
        Dim main As Form1 = ShownForm()
        ' The root then exists but holds no photos.
        File.WriteAllText(Path.Combine(root, "notes.txt"), "not a photo")

        ' Each Browse shows the demo notice before its own error, so six messages arrive in pairs.
        Browse(main, "")
        Browse(main, root)
        Browse(main, Path.Combine(root, "gone"))

        Assert.Equal(New String() {
            "DEMO License (Max 50 pics) ", "You must enter a Valid Folder Name",
            "DEMO License (Max 50 pics) ", "No photos available in selected directory",
            "DEMO License (Max 50 pics) ", "No pictures available in selected directory"}, messages)
        ' After these failures the count and the slider range are back at zero.
        Assert.Equal("0", main.TextBox3.Text)
        Assert.Equal(0, main.TrackBar1.Maximum)
    End Sub

    <Fact>
    Public Sub Filter_NarrowsTheListing_AndNoneCheckedMeansNoFilter()
        Dim main As Form1 = ShownForm()
        Dim folder As String = MakePhotos("a.JPG", "b.BMP", "c.GIF")

        Browse(main, folder)
        ' The default choice, RadioButton5, lists all three files.
        Assert.True(main.RadioButton5.Checked)
        Assert.Equal("3", main.TextBox3.Text)

        main.RadioButton2.Checked = True
        ' The filter is read when Browse runs, so a second Browse is needed to apply it.
        Browse(main, folder)
        Assert.Equal("1", main.TextBox3.Text)
        Assert.Equal(Path.Combine(folder, "b.BMP"), main.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub DemoPackage_ShowsOnlyFiftyPhotos_AndNextStopsAtTheCap()
        Dim main As Form1 = ShownForm()
        Dim folder As String = MakePhotos("photo.jpg")
        ' One photo plus 54 copies makes 55, five more than the demo cap.
        For number As Integer = 1 To 54
            File.Copy(Path.Combine(folder, "photo.jpg"), Path.Combine(folder, "photo" & number & ".jpg"))
        Next

        Browse(main, folder)

        ' Contains is used instead of Equal because the licence notice is also in the list.
        Assert.Contains("DEMO version is limited to 50 pics", messages)
        Assert.Equal("50", main.TextBox3.Text)
        Assert.Equal(50, main.TrackBar1.Maximum)
        ' Setting Value raises no Scroll event, so RaiseScroll makes the form react as it would to
        ' a drag to the last photo.
        main.TrackBar1.Value = 50
        RaiseScroll(main)
        ' Next at position 50 stays at 50, even though 55 files exist.
        main.Button3.PerformClick()
        Assert.Equal("50", main.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub NextAndPrevious_StepOnePhoto_AndStopAtTheEnds()
        Dim main As Form1 = ShownForm()
        Browse(main, MakePhotos("a.jpg", "b.jpg", "c.jpg"))
        Dim first As String = main.TextBox4.Text

        ' Previous on the first photo keeps the position at 1.
        main.Button2.PerformClick()
        Assert.Equal("1", main.TextBox2.Text)
        ' The current image is kept so the test can check, after the next step, that the form
        ' disposed it.
        Dim replaced As Image = main.PictureBox1.Image
        main.Button3.PerformClick()
        ' The photo replaced is released, so its handle and file are not held.
        Assert.Throws(Of ArgumentException)(Function() replaced.Width)
        main.Button3.PerformClick()
        main.Button3.PerformClick()
        Assert.Equal("3", main.TextBox2.Text)
        ' The slider follows the buttons, so its value stays equal to the position.
        Assert.Equal(3, main.TrackBar1.Value)
        main.Button2.PerformClick()
        main.Button2.PerformClick()
        Assert.Equal("1", main.TextBox2.Text)
        Assert.Equal(first, main.TextBox4.Text)
        Assert.Equal(1, main.TrackBar1.Value)
    End Sub

    ''' <summary>Raises TrackBar1's Scroll event, as a drag of the slider does.</summary>
    Private Shared Sub RaiseScroll(ByVal main As Form1)
        ' OnScroll is protected on TrackBar, so it is called through reflection on the form's own
        ' control.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TrackBar1, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub FastBrowsingBar_ShowsThePhotoAtTheSliderPosition()
        Dim main As Form1 = ShownForm()
        Browse(main, MakePhotos("a.jpg", "b.jpg", "c.jpg"))
        ' The image is kept to show that the slider loads a new picture, not just a new counter.
        Dim shown As Image = main.PictureBox1.Image

        main.TrackBar1.Value = 3
        RaiseScroll(main)

        Assert.Equal("3", main.TextBox2.Text)
        Assert.NotEqual(shown, main.PictureBox1.Image)
        ' Previous counts from the slider's position, so the buttons and the slider share one
        ' index.
        main.Button2.PerformClick()
        Assert.Equal("2", main.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ActivateLicense_StoresTheKey_ThatTheNextBrowseChecks()
        Dim main As Form1 = ShownForm()
        ' After two clicks only one activation window is open; Single would throw if there were
        ' two.
        main.ActivateLicenseToolStripMenuItem.PerformClick()
        main.ActivateLicenseToolStripMenuItem.PerformClick()
        Dim activation As Form3 = Application.OpenForms.OfType(Of Form3)().Single()

        activation.TextBox1.Text = "NOT-A-LISTED-KEY"
        activation.Button1.PerformClick()

        Assert.True(activation.IsDisposed)
        ' Reading the key back from My.Settings shows that SaveSettings stored it there.
        Assert.Equal("NOT-A-LISTED-KEY", Global.QuickPix.My.MySettings.Default.ClientLicense)
        ' This key fails the check, so Browse still reports the demo licence.
        Browse(main, MakePhotos("a.jpg"))
        Assert.Equal("DEMO License (Max 50 pics) ", messages.First())
        Assert.Equal("DEMO VERSION", main.LinkLabel1.Text)
    End Sub

    <Fact>
    Public Sub About_ShowsTheLicenceHeldInMemory()
        Dim main As Form1 = ShownForm()
        ' About shows the licence found by the last Browse, so one Browse runs first to set it.
        Browse(main, MakePhotos("a.jpg"))

        main.AboutToolStripMenuItem.PerformClick()

        Assert.Equal("DEMO", Application.OpenForms.OfType(Of Form2)().Single().TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheMainWindow()
        Dim main As Form1 = ShownForm()

        ' Exit disposes the window by closing it.
        main.ExitToolStripMenuItem.PerformClick()

        Assert.True(main.IsDisposed)
        ' Application.Exit leaves a quit message for this thread; taking it lets later dialogs run.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub SearchURL_ReturnsThePhraseAsCasedInThePage_OrNotFound()
        Dim page As String = Path.Combine(root, "page.html")
        File.WriteAllText(page, "<html><body>Welcome to QuickPix Photo Browser</body></html>")
        ' SearchURL needs no window on screen, so a plain instance is used here.
        Dim main As New Form1()

        ' The phrase matches regardless of case, and the result keeps the page's own casing.
        Assert.Equal("QuickPix Photo", main.SearchURL(New Uri(page).AbsoluteUri, "quickpix photo"))
        Assert.Equal("Not Found", main.SearchURL(New Uri(page).AbsoluteUri, "slideshow"))
        Assert.Equal("Not Found", main.SearchURL(New Uri(Path.Combine(root, "missing.html")).AbsoluteUri, "quickpix"))
        ' Across the three searches, exactly one message box is shown.
        Assert.Single(messages)
    End Sub
End Class
