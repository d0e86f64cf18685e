'Form1 as the program shows it, with the real imgtool and the stand-in for MAME of stubs/
<Timeout(60000)>
Public Class Form1Tests
    ''' <summary>
    ''' The shared default settings instance; each test writes paths here before Form1 is created,
    ''' so the form loads them as though a user had saved them.
    ''' </summary>
    Private Shared ReadOnly Settings As Global.WindowsApplication1.My.MySettings = Global.WindowsApplication1.My.MySettings.Default
    Private work As String

    <SetUp> Public Sub MakeFolders()
        ' The "N" format gives a GUID as 32 hex digits with no hyphens, so every test gets its own
        ' folder and runs never share files.
        work = Path.Combine(Path.GetTempPath(), "cococode-" + Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(work, "temp"))
        Directory.CreateDirectory(Path.Combine(work, "mame"))
        ' This changes TEMP only for this process, so anything the form builds from TEMP lands
        ' inside the work folder. MergeBranches relies on this when it expects temporal.dsk under
        ' work/temp.
        Environment.SetEnvironmentVariable("TEMP", Path.Combine(work, "temp"))
        ' The BASIC source uses CRLF line endings, while the report checks later expect LF between
        ' lines.
        File.WriteAllText(Path.Combine(work, "game.bas"), "10 PRINT ""HI""" + vbCrLf + "20 GOTO 10" + vbCrLf)
        ' Climbs four folders up from the test output folder to reach stubs/, then copies the
        ' executable into the folder the emulator setting points to.
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs", "mame64.exe"), Path.Combine(work, "mame", "mame64.exe"))
        Settings.PathToBas = Path.Combine(work, "game.bas")
        Settings.PathToImgtool = "/usr/bin/imgtool"
        Settings.PathToEmu = Path.Combine(work, "mame", "mame64.exe")
        Settings.PathToDsk = Path.Combine(work, "game.dsk")
        ' Starts unchecked so only the test that sets it sees a checked box.
        Settings.tempdsk = False
    End Sub

    <TearDown> Public Sub RemoveFolders()
        'Merge changes to MAME's folder
        Directory.SetCurrentDirectory(TestContext.CurrentContext.TestDirectory)
        Directory.Delete(work, True)
    End Sub

    Private Shared Function Start() As WindowsApplication1.Form1
        ' Show followed by DoEvents lets the form's load handling run, so the text boxes are
        ' filled from Settings before any test reads them.
        Dim form As New WindowsApplication1.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    'Presses the big button and returns the stand-in's new report once it lists the expected text
    Private Function Merge(ByVal form As WindowsApplication1.Form1, ByVal expected As String) As String
        Dim log As String = Path.Combine(work, "mame", "mame.log")
        ' Deleting the old log means a report left by an earlier merge cannot satisfy the wait
        ' below.
        File.Delete(log)
        form.Button1.PerformClick()
        Dim report As String = ""
        Dim waited As Integer = 0
        ' Polls every 250 ms for at most 30000 ms, so about 120 reads. On timeout it returns
        ' whatever was read, possibly "", and the caller's asserts then fail on the content.
        While Not report.Contains(expected) And waited < 30000
            Threading.Thread.Sleep(250)
            waited += 250
            If File.Exists(log) Then report = File.ReadAllText(log)
        End While
        form.Close()
        Return report
    End Function

    Private Shared Sub Imgtool(ByVal ParamArray args() As String)
        ' The arguments are joined with single spaces and not quoted, so any argument containing a
        ' space would be split.
        Dim info As New Diagnostics.ProcessStartInfo("/usr/bin/imgtool", String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Diagnostics.Process = Diagnostics.Process.Start(info)
            ' Reading redirected output to the end before WaitForExit stops the child from
            ' blocking on a full pipe while this thread waits for it.
            tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
        End Using
    End Sub

    <Test> Public Sub StartShowsTheSettingsAndClosingSavesThem()
        Settings.tempdsk = True
        Using form As WindowsApplication1.Form1 = Start()
            Assert.AreEqual(Path.Combine(work, "game.bas"), form.Txt_Box_Bas.Text)
            Assert.AreEqual("/usr/bin/imgtool", form.Txt_Box_Imgtool.Text)
            Assert.AreEqual(Path.Combine(work, "mame", "mame64.exe"), form.Txt_Box_Emu.Text)
            Assert.AreEqual(Path.Combine(work, "game.dsk"), form.Txt_Box_Dsk.Text)
            Assert.IsTrue(form.Chk_Box_TempDsk.Checked)
            'Typed, not browsed
            form.Txt_Box_Bas.Text = Path.Combine(work, "other.bas")
            form.Txt_Box_Dsk.Text = ""
            form.Chk_Box_TempDsk.Checked = False
            form.Close()
        End Using
        ' Reload drops the values this test set in memory and rereads the stored ones, so the
        ' second form shows only what closing the first form saved.
        Settings.Reload()
        Using form As WindowsApplication1.Form1 = Start()
            Assert.AreEqual(Path.Combine(work, "other.bas"), form.Txt_Box_Bas.Text)
            Assert.AreEqual("/usr/bin/imgtool", form.Txt_Box_Imgtool.Text)
            Assert.AreEqual("", form.Txt_Box_Dsk.Text)
            Assert.IsFalse(form.Chk_Box_TempDsk.Checked)
        End Using
    End Sub

    <Test> Public Sub EachBrowseButtonShowsTheChosenPath()
        Using form As WindowsApplication1.Form1 = Start()
            Dim chosen As String = Nothing
            ' A Windows Forms timer ticks on the UI thread, and it keeps ticking while a browse
            ' button's modal dialog runs its own message loop. That lets the handler find the
            ' dialog and answer it.
            Dim timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms
                                           ' The dialog is picked out as the open form that is not
                                           ' Form1 and has an accept button.
                                           If dialog IsNot form AndAlso dialog.AcceptButton IsNot Nothing Then
                                               If chosen Is Nothing Then
                                                   dialog.CancelButton.PerformClick()
                                               Else
                                                   FileNameBox(dialog).Text = chosen
                                                   dialog.AcceptButton.PerformClick()
                                               End If
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' Each tuple holds a browse button, its text box, and the path typed into the dialog,
            ' which is also the text the box should show afterwards.
            For Each pair As Tuple(Of Button, TextBox, String) In {
                    Tuple.Create(form.Btn_Bas, form.Txt_Box_Bas, Path.Combine(work, "game.bas")),
                    Tuple.Create(form.Btn_Imgtool, form.Txt_Box_Imgtool, "/usr/bin/imgtool"),
                    Tuple.Create(form.Btn_Mess, form.Txt_Box_Emu, Path.Combine(work, "mame", "mame64.exe")),
                    Tuple.Create(form.Btn_Dsk, form.Txt_Box_Dsk, Path.Combine(work, "mame", "mame64.exe"))}
                chosen = pair.Item3
                ' The box is cleared first, so the assert can only pass if the browse button wrote
                ' the path.
                pair.Item2.Text = ""
                pair.Item1.PerformClick()
                Assert.AreEqual(chosen, pair.Item2.Text)
                'Cancel keeps the path
                chosen = Nothing
                pair.Item1.PerformClick()
                ' The expected value comes from Item3 because chosen is now Nothing.
                Assert.AreEqual(pair.Item3, pair.Item2.Text)
            Next
            timer.Dispose()
        End Using
    End Sub

    'The dialog's editable combo box, where a user types the file name
    Private Shared Function FileNameBox(ByVal parent As Control) As ComboBox
        For Each child As Control In parent.Controls
            Dim box As ComboBox = TryCast(child, ComboBox)
            If box IsNot Nothing AndAlso box.DropDownStyle = ComboBoxStyle.DropDown Then Return box
            box = FileNameBox(child)
            If box IsNot Nothing Then Return box
        Next
        Return Nothing
    End Function

    <Test> Public Sub MergePutsTheFileIntoANewImageAndStartsMame()
        Dim dsk As String = Path.Combine(work, "game.dsk")
        ' The form comes straight from Start and Merge closes it. The expected text is the file
        ' name header plus both program lines.
        Dim report As String = Merge(Start(), "--- GAME.BAS" + vbLf + "10 PRINT ""HI""" + vbLf + "20 GOTO 10")
        ' The report lists the machine and then the floppy path on the following line.
        StringAssert.Contains("machine: coco3" + vbLf + "flop1: " + dsk, report)
        StringAssert.Contains("--- GAME.BAS" + vbLf + "10 PRINT ""HI""" + vbLf + "20 GOTO 10", report)
        Assert.IsTrue(File.Exists(dsk))
    End Sub

    <Test> Public Sub MergeBranches()
        'The empty DSK field uses TEMP's temporal.dsk
        Settings.PathToDsk = ""
        ' With the DSK setting blank, the form falls back to the file under the process's TEMP
        ' folder.
        StringAssert.Contains("flop1: " + Path.Combine(work, "temp", "temporal.dsk"), Merge(Start(), "--- GAME.BAS"))

        '"Use a temporary file name" puts TEMPORAL.BAS into the image
        Dim form As WindowsApplication1.Form1 = Start()
        form.Chk_Box_TempFileName.Checked = True
        StringAssert.Contains("--- TEMPORAL.BAS" + vbLf + "10 PRINT", Merge(form, "--- TEMPORAL.BAS"))

        'An image that exists is used as it is and keeps its other files
        Dim dsk As String = Path.Combine(work, "other.dsk")
        File.WriteAllText(Path.Combine(work, "other.bas"), "10 REM OTHER" + vbCrLf)
        ' Builds a real image with imgtool and adds an ASCII BASIC file to it before the form
        ' runs.
        Imgtool("create", "coco_jvc_rsdos", dsk)
        Imgtool("put", "coco_jvc_rsdos", dsk, Path.Combine(work, "other.bas"), "OTHER.BAS", "--ftype=basic", "--ascii=ascii")
        'typed into the DSK box
        form = Start()
        form.Txt_Box_Dsk.Text = dsk
        Dim report As String = Merge(form, "--- GAME.BAS")
        StringAssert.Contains("flop1: " + dsk, report)
        ' OTHER.BAS still being listed shows the image was reused and not created again.
        StringAssert.Contains("--- OTHER.BAS" + vbLf + "10 REM OTHER", report)
    End Sub

    <Test> Public Sub MergeStopsWithAMessageWhenTheImageCannotBeCreated()
        'imgtool can't create an image in a folder that doesn't exist
        Settings.PathToDsk = Path.Combine(work, "nofolder", "game.dsk")
        Using form As WindowsApplication1.Form1 = Start()
            Dim message As Form = Nothing
            ' The message box is modal, so PerformClick blocks until a tick closes it. The Using
            ' block then disposes the timer.
            Using timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick, Sub()
                                           For Each shown As Form In Application.OpenForms
                                               If shown IsNot form Then
                                                   message = shown
                                                   shown.Close()
                                                   Exit For
                                               End If
                                           Next
                                       End Sub
                timer.Start()
                form.Button1.PerformClick()
            End Using
            ' A captured form proves a second window appeared when imgtool could not create the
            ' image.
            Assert.IsNotNull(message)
        End Using
    End Sub
End Class
