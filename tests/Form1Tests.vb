<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These xUnit tests drive Form1 through its controls. They share the current directory, the common
''' program-data folder and the set of open forms, which is why the assembly disables parallel test
''' runs.
''' </summary>
Public Class Form1Tests
    ' Writes a Resources.resx into a new working folder, as a user's folder holds it, and
    ' loads Form1 from there.
    Private Shared Function LoadForm1(bottom As Boolean, left As Boolean, right As Boolean) As Form1
        ' A folder named by a new GUID gives each call a fresh Resources.resx, so no test reads
        ' settings written by another.
        Dim strFolder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(strFolder)
        Using writer As New Resources.ResXResourceWriter(IO.Path.Combine(strFolder, "Resources.resx"))
            writer.AddResource("txtName", "Test Goldmine")
            writer.AddResource("txtCompanyName", "Test Company")
            writer.AddResource("chkInsertBottomAd", bottom)
            writer.AddResource("chkInsertLeftAd", left)
            writer.AddResource("chkInsertRightAd", right)
            ' Blank bitmaps of 728×90 and 160×600 pixels give the banner resources fixed sizes, so
            ' the layout checks measure real dimensions.
            writer.AddResource("bottom_png", New Drawing.Bitmap(728, 90))
            writer.AddResource("left_png", New Drawing.Bitmap(160, 600))
            writer.AddResource("right_png", New Drawing.Bitmap(160, 600))
        End Using
        ' The current directory must be set before New Form1, since the form loads the file
        ' written here.
        Environment.CurrentDirectory = strFolder
        Dim frm As New Form1
        ' Show followed by DoEvents lets Load run and pending layout messages finish before the
        ' caller asserts anything.
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Load_TitlesWindowFromResxAndWritesExample()
        ' Deleting Example.txt first means the Contains check can only pass on a file written by
        ' this load, not on one left by an earlier run.
        Dim strExample = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Idea Goldmine", "Example.txt")
        If IO.File.Exists(strExample) Then IO.File.Delete(strExample)

        Dim frm = LoadForm1(True, True, True)

        Assert.Equal("Test Goldmine", frm.Text)
        Assert.Contains("What skills do you have?", IO.File.ReadAllText(strExample))
        frm.Dispose()
    End Sub

    ' Each banner combination takes its own layout branch: the hidden banners are hidden, the
    ' shown ones and the panel lie inside the window without covering each other, and the
    ' window leaves no empty column or row where a hidden banner would be.
    <Theory>
    <InlineData(False, False, False)>
    <InlineData(True, False, False)>
    <InlineData(True, True, False)>
    <InlineData(False, True, False)>
    <InlineData(False, False, True)>
    <InlineData(True, False, True)>
    <InlineData(False, True, True)>
    <InlineData(True, True, True)>
    Public Sub Load_LaysOutWindowForBannersShown(bottom As Boolean, left As Boolean, right As Boolean)
        Dim frm = LoadForm1(bottom, left, right)

        Assert.Equal(bottom, frm.picBottomAd.Visible)
        Assert.Equal(left, frm.picLeftAd.Visible)
        Assert.Equal(right, frm.picRightAd.Visible)
        Dim shown = {frm.picBottomAd, frm.picLeftAd, frm.picRightAd}.Where(Function(pic) pic.Visible)
        For Each banner In shown
            Assert.NotNull(banner.Image)
            Assert.False(banner.Bounds.IntersectsWith(frm.pnlMain.Bounds), $"{banner.Name} covers the panel")
        Next
        ' The panel's bounds are added even when no banner is shown. For example, with only the
        ' left banner hidden, the leftmost part must be the panel, starting within 20 pixels of
        ' the edge rather than at about 160.
        Dim parts = shown.Select(Function(pic) pic.Bounds).Append(frm.pnlMain.Bounds).ToList()
        Assert.InRange(parts.Min(Function(part) part.Left), 0, 20)
        ' Width and Height include the frame and title bar, so the right and bottom gaps allow up
        ' to 40 and 60 pixels.
        Assert.InRange(frm.Width - parts.Max(Function(part) part.Right), 0, 40)
        Assert.InRange(frm.Height - parts.Max(Function(part) part.Bottom), 0, 60)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub Generate_ShowsEachQuestionWithItsTrimmedAnswer()
        Dim frm = LoadForm1(True, True, True)
        frm.txtWhatSkills.Text = "  Cooking  "
        frm.txtWhatProblemsSolve.Text = "Fixing bikes"
        frm.txtFavoriteHobbies.Text = "Cycling"
        frm.txtOtherPeopleGoodAt.Text = "Patience"
        frm.txtSetbacksOvercome.Text = "Job loss"

        frm.btnGenerate.PerformClick()

        ' Last takes the most recently opened script window, which is the one this click produced.
        Dim script = Application.OpenForms.OfType(Of frmDisplayScript).Last()
        Assert.Equal(String.Join(vbCrLf & vbCrLf, {
            "What skills do you have?", "Cooking",
            "What problems can you solve?", "Fixing bikes",
            "What are your favorite hobbies?", "Cycling",
            "What do other people think you're good at?", "Patience",
            "What setbacks in life have you overcome?", "Job loss"}), script.txtScript.Text)
        script.Dispose()

        ' A whitespace-only answer keeps its question but adds no empty answer line. The next
        ' question therefore follows after a single blank line, and four line breaks never occur
        ' in a row.
        frm.txtFavoriteHobbies.Text = "   "
        frm.btnGenerate.PerformClick()

        script = Application.OpenForms.OfType(Of frmDisplayScript).Last()
        Assert.Contains("Fixing bikes" & vbCrLf & vbCrLf & "What are your favorite hobbies?" & vbCrLf & vbCrLf & "What do other people", script.txtScript.Text)
        Assert.DoesNotContain(vbCrLf & vbCrLf & vbCrLf & vbCrLf, script.txtScript.Text)
        script.Dispose()
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub About_ShowsSoftwareAndCompanyName()
        Dim frm = LoadForm1(True, True, True)
        Dim strShown As String = Nothing
        ' The dialog is modal: a timer reads and closes it from inside its message loop.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' The tick can fire before the dialog opens; returning then
                                       ' lets the timer try again on the next tick.
                                       Dim about = Application.OpenForms.OfType(Of frmAbout).FirstOrDefault()
                                       If about Is Nothing Then Return
                                       ' Stopping before Close keeps a later tick from acting on a
                                       ' dialog that is already closing.
                                       timer.Stop()
                                       strShown = about.lblSoftwareName.Text & "|" & about.lblCompanyName.Text
                                       about.Close()
                                   End Sub
            timer.Start()
            ' PerformClick returns only after the modal dialog closes, so strShown is set by the
            ' time of the assert.
            frm.AboutToolStripMenuItem.PerformClick()
        End Using

        Assert.Equal("Test Goldmine|Test Company", strShown)
        frm.Dispose()
    End Sub

    ' Form1_FormClosing ends the process, so the answers are saved by the call it makes.
    <Fact>
    Public Sub Answers_SavedOnClosing_AreRestoredAtNextStart()
        Dim frm = LoadForm1(True, True, True)
        Dim boxes = Function(f As Form1) {f.txtWhatSkills, f.txtWhatProblemsSolve, f.txtFavoriteHobbies, f.txtOtherPeopleGoodAt, f.txtSetbacksOvercome}
        ' The GUID makes the first answer unique to this run, so a value saved by an earlier run
        ' cannot satisfy the check. The empty third answer checks that an empty box round-trips as
        ' empty.
        Dim answers = {"Skills " & Guid.NewGuid().ToString(), "Problems", "", "Good at", "Setbacks"}
        For i = 0 To 4
            boxes(frm)(i).Text = answers(i)
        Next
        GetType(Form1).GetMethod("SaveSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
        frm.Dispose()

        ' The second form loads from a different new folder, so restored answers must come from
        ' storage outside the per-test working folder.
        Dim frmNext = LoadForm1(True, True, True)

        Assert.Equal(answers, boxes(frmNext).Select(Function(box) box.Text).ToArray())
        frmNext.Dispose()
    End Sub

    <Fact>
    Public Sub GetStringOccurences_CountsCaseInsensitivelyWithoutOverlap()
        ' The count is called without Show; Using disposes the form.
        Using frm As New Form1
            ' "aAaA" against "aa" matches at positions 0 and 2 when case is ignored. Because
            ' matches may not overlap, the count is 2, not 3.
            Assert.Equal(2, frm.GetStringOccurences("aAaA", "aa"))
            Assert.Equal(3, frm.GetStringOccurences("Idea idea IDEA", "idea"))
            Assert.Equal(0, frm.GetStringOccurences("idea", "gold"))
        End Using
    End Sub

    <Fact>
    Public Sub GetStringOccurences_EmptyOrMissingInputGivesZero()
        Using frm As New Form1
            ' An empty or Nothing value in either argument yields 0.
            Assert.Equal(0, frm.GetStringOccurences("", "a"))
            Assert.Equal(0, frm.GetStringOccurences(Nothing, "a"))
            Assert.Equal(0, frm.GetStringOccurences("abc", ""))
            Assert.Equal(0, frm.GetStringOccurences("abc", Nothing))
        End Using
    End Sub
End Class
