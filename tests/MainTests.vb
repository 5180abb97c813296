''' <summary>
''' Tests of what the program does, each through the form that the program's own start opens.
''' </summary>
Public Class MainTests
    ''' <summary>
    ''' Each test gets a folder of its own under the system's temp folder, named by a fresh GUID
    ''' without dashes, because xUnit builds a new instance for every test; inputs and output
    ''' folders all go there.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Removes the saved-term files from the folder that the harness points chkFile1 and chkFile2
    ''' at, so every start begins with no saved terms and whatever a later start loads was saved by
    ''' this same test.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Dir)
        File.Delete(Path.Combine(Here, "chkfile1.txt"))
        File.Delete(Path.Combine(Here, "chkfile2.txt"))
    End Sub

    ''' <summary>
    ''' Writes an input file into the test's folder, with exactly the text given and no newline
    ''' added.
    ''' </summary>
    Private Sub Input(name As String, text As String)
        File.WriteAllText(Path.Combine(Dir, name), text)
    End Sub

    ''' <summary>
    ''' One line per number, each ending in CR LF: Numbered("a", 2, 4) takes Range(2, 3) and gives
    ''' "a2", "a3" and "a4", each on its own line.
    ''' </summary>
    Private Shared Function Numbered(prefix As String, first As Integer, last As Integer) As String
        Return String.Concat(Enumerable.Range(first, last - first + 1).Select(Function(i) prefix & i & vbCrLf))
    End Function

    ''' <summary>The open-file dialog's reply that picks these files of the test's folder at once.</summary>
    Private Shared Function Pick(ParamArray names As String()) As String
        ' Each name is quoted and the names are joined by spaces, so Pick("a.txt", "b.log") types
        ' "a.txt" and "b.log", both in quotes, into the file name box before Open is clicked.
        Return String.Join(" ", names.Select(Function(n) """" & n & """")) & "|Open"
    End Function

    ''' <summary>
    ''' Setting the dialog's start folder lets the bare names from Pick resolve inside the test's
    ''' folder; every call uses up one Pick reply, plus any prompt that the add raises.
    ''' </summary>
    Private Sub AddFiles(m As Main)
        m.OpenFileDialog1.InitialDirectory = Dir
        m.Button2.PerformClick()
    End Sub

    Private Shared Function Names(m As Main) As String()
        ' A list item holds the file name, then "<>", then the full path, as the second test
        ' checks; only the trimmed name before the marker is kept.
        Return m.ListBox1.Items.Cast(Of String).Select(Function(s) Trim(Split(s, "<>")(0))).ToArray()
    End Function

    Private Shared Function Log(m As Main) As String()
        ' Log entries carry a prefix up to the first " - ", and only the text after it is kept;
        ' the list shows the newest entry first.
        Return m.RESULTS.Items.Cast(Of String).Select(Function(s) s.Substring(s.IndexOf(" - ") + 3)).ToArray()
    End Function

    ''' <summary>
    ''' Extracts into a new output folder and returns the output files, ordered by the part of the
    ''' name after the date and time.
    ''' </summary>
    Private Function Extract(m As Main, folder As String) As String()
        ' Each call needs a folder name not used before, so files from an earlier run in the same
        ' test are never counted again.
        m.tOUT.Text = Path.Combine(Dir, folder)
        m.Button6.PerformClick()
        ' The first 16 characters of an output name vary with the clock, so files are ordered by
        ' the rest: "a_0002.txt" comes before "b_0002.txt".
        Return Directory.GetFiles(m.tOUT.Text).OrderBy(Function(f) Path.GetFileName(f).Substring(16)).ToArray()
    End Function

    ''' <summary>
    ''' Files are read whole, so the tests can tell CR LF endings from LF endings.
    ''' </summary>
    Private Shared Function Texts(files As String()) As String()
        Return files.Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensTheDemoFormReadyToExtract()
        OnForm(Sub(m)
                   Assert.Equal("Extract Lines From Files [Demo]", m.Text)
                   Assert.Equal("0 files", m.lblFileCount.Text)
                   Assert.Equal("100000", m.cLinesPerFile.Text)
                   Assert.Equal("10", m.cMBPerFile.Text)
                   Assert.True(m.RadioButton2.Checked)
                   Assert.Equal({"Extract your lines!"}, Log(m))
                   Assert.Equal(New Drawing.Size(45, 45), m.ICO.Image.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFilesTakesSeveralAtOnceAndBinaryNamesOnlyAfterYes()
        ' With all three picked, the binary prompt answered No drops c.exe and leaves 2 files;
        ' picking c.exe again and answering Yes adds it, for 3.
        Input("a.txt", "a") : Input("b.log", "b") : Input("c.exe", "c")
        OnForm(Sub(m)
                   AddFiles(m)
                   Assert.Equal("2 files", m.lblFileCount.Text)
                   Assert.Equal({"a.txt", "b.log"}, Names(m))
                   Assert.Equal(Path.Combine(Dir, "a.txt"), Split(CStr(m.ListBox1.Items(0)), "<>")(1))
                   AddFiles(m)
                   Assert.Equal("3 files", m.lblFileCount.Text)
               End Sub, Pick("a.txt", "b.log", "c.exe"), "No", Pick("c.exe"), "Yes")
        Assert.Equal({"Open", "Binary", "Open", "Binary"}, Titles)
    End Sub

    <Fact>
    Public Sub RemoveTakesTheSelectedFileAfterYes()
        ' The first remove is answered No and leaves the list as it was; the next two answers are
        ' Yes, one for the button and one for the Delete key, each removing the selected file.
        Input("a.txt", "a") : Input("b.txt", "b") : Input("c.txt", "c")
        OnForm(Sub(m)
                   AddFiles(m)
                   m.ListBox1.SelectedIndex = 1
                   m.Button8.PerformClick()
                   Assert.Equal({"a.txt", "b.txt", "c.txt"}, Names(m))
                   m.Button8.PerformClick()
                   Assert.Equal({"a.txt", "c.txt"}, Names(m))
                   Assert.Equal("2 files", m.lblFileCount.Text)
                   m.ListBox1.SelectedIndex = 0
                   Press(m.ListBox1, Keys.Delete)
                   Assert.Equal({"c.txt"}, Names(m))
                   Assert.Equal("1 files", m.lblFileCount.Text)
               End Sub, Pick("a.txt", "b.txt", "c.txt"), "No", "Yes", "Yes")
        Assert.Equal({"Open", "Remove", "Remove", "Remove"}, Titles)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheListAfterYesAndAsksNothingWhenEmpty()
        ' The first clear, made on an empty list, raises no dialog, so only two Clear titles are
        ' recorded: No keeps a.txt, and Yes empties the list.
        Input("a.txt", "a")
        OnForm(Sub(m)
                   m.Button3.PerformClick()
                   AddFiles(m)
                   m.Button3.PerformClick()
                   Assert.Equal({"a.txt"}, Names(m))
                   m.Button3.PerformClick()
                   Assert.Empty(m.ListBox1.Items)
                   Assert.Equal("0 files", m.lblFileCount.Text)
               End Sub, Pick("a.txt"), "No", "Yes")
        Assert.Equal({"Open", "Clear", "Clear"}, Titles)
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheSelectedFileAndFilesAreReadInTheOrderShown()
        For Each n In {"a", "b", "c", "d", "e"}
            Input(n & ".txt", n & vbCrLf)
        Next
        OnForm(Sub(m)
                   AddFiles(m)
                   ' Moving d from index 3 up swaps it with c, and the selection follows to index
                   ' 2; moving it down brings the order back and the selection to 3.
                   m.ListBox1.SelectedIndex = 3
                   m.Button4.PerformClick()
                   Assert.Equal({"a.txt", "b.txt", "d.txt", "c.txt", "e.txt"}, Names(m))
                   Assert.Equal(2, m.ListBox1.SelectedIndex)
                   Assert.Equal({"a" & vbCrLf & "b" & vbCrLf & "d" & vbCrLf & "c" & vbCrLf & "e" & vbCrLf}, Texts(Extract(m, "out")))
                   m.Button5.PerformClick()
                   Assert.Equal({"a.txt", "b.txt", "c.txt", "d.txt", "e.txt"}, Names(m))
                   Assert.Equal(3, m.ListBox1.SelectedIndex)
               End Sub, Pick("a.txt", "b.txt", "c.txt", "d.txt", "e.txt"))
    End Sub

    <Fact>
    Public Sub TermsAreSavedAndLoadedAtTheNextStart()
        ' The second add gets an empty box and adds nothing. The second start shows both terms
        ' loaded from the files, and the third start shows that the removals were saved as well.
        OnForm(Sub(m)
                   m.Button7.PerformClick()
                   m.Button7.PerformClick()
                   m.Button10.PerformClick()
               End Sub, "Error|OK", "|OK", "Debug|OK")
        OnForm(Sub(m)
                   Assert.Equal({"Error"}, m.R.Items.Cast(Of String))
                   Assert.Equal({"Debug"}, m.R2.Items.Cast(Of String))
                   m.R.SelectedIndex = 0
                   m.Button1.PerformClick()
                   m.R2.SelectedIndex = 0
                   m.Button9.PerformClick()
               End Sub, "Yes", "Yes")
        OnForm(Sub(m)
                   Assert.Empty(m.R.Items)
                   Assert.Empty(m.R2.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub OutputFolderIsBrowsedCreatedOrRefused()
        ' "file" is a plain file, so a folder under it cannot be created: the run stops with an
        ' Error dialog before it starts. Then "new" and "out" are both created, because missing
        ' parents are made as well.
        Input("a.txt", "a" & vbCrLf) : Input("file", "")
        OnForm(Sub(m)
                   m.FolderBrowserDialog1.SelectedPath = Dir
                   m.Button11.PerformClick()
                   Assert.Equal(Dir, m.tOUT.Text)
                   AddFiles(m)
                   m.tOUT.Text = Path.Combine(Dir, "file", "out")
                   m.Button6.PerformClick()
                   Assert.DoesNotContain("Starting line extraction...", Log(m))
                   Assert.Equal({"a" & vbCrLf}, Texts(Extract(m, Path.Combine("new", "out"))))
               End Sub, "OK", Pick("a.txt"), "OK")
        Assert.Equal({"Browse For Folder", "Open", "Error"}, Titles)
    End Sub

    <Fact>
    Public Sub ExtractWithNoFilesGivesANoticeAndWritesNothing()
        ' With no files a Notice is shown, and the output folder is never created.
        OnForm(Sub(m)
                   m.tOUT.Text = Path.Combine(Dir, "out")
                   m.Button6.PerformClick()
                   Assert.False(Directory.Exists(m.tOUT.Text))
               End Sub, "OK")
        Assert.Equal({"Notice"}, Titles)
    End Sub

    <Fact>
    Public Sub LinesAreAllFromStartOrWithinRangeOfEachFile()
        Input("a.txt", Numbered("a", 1, 5)) : Input("b.txt", Numbered("b", 1, 5))
        OnForm(Sub(m)
                   AddFiles(m)
                   Assert.Equal({Numbered("a", 1, 5) & Numbered("b", 1, 5)}, Texts(Extract(m, "all")))
                   m.RadioButton9.Checked = True
                   m.tTO.Text = "3"
                   Assert.Equal({Numbered("a", 1, 3) & Numbered("b", 1, 3)}, Texts(Extract(m, "start")))
                   m.RadioButton1.Checked = True
                   m.tFROM.Text = "2"
                   m.tTO.Text = "4"
                   Assert.Equal({Numbered("a", 2, 4) & Numbered("b", 2, 4)}, Texts(Extract(m, "range")))
                   File.Delete(Path.Combine(Dir, "a.txt"))
                   Assert.Equal({Numbered("b", 2, 4)}, Texts(Extract(m, "deleted")))
                   Assert.Contains("Error on a.txt", Log(m))
               End Sub, Pick("a.txt", "b.txt"))
    End Sub

    <Fact>
    Public Sub LinesHoldAnyRequiredTermAndNoIgnoredOneWhateverTheCase()
        ' Required terms match case-insensitively as substrings, and any one of them is enough; an
        ' ignored term drops the line. With "w" ignored, "warning two" goes; with "F" required,
        ' "info three" and "four" match.
        Input("a.txt", "Error one" & vbCrLf & "warning two" & vbCrLf & "info three" & vbCrLf & "ERROR debug four" & vbCrLf)
        OnForm(Sub(m)
                   AddFiles(m)
                   m.R.Items.Add("error")
                   m.R.Items.Add("WARNING")
                   m.R2.Items.Add("Debug")
                   Assert.Equal({"Error one" & vbCrLf & "warning two" & vbCrLf}, Texts(Extract(m, "out")))
                   m.R2.Items(0) = "w"
                   Assert.Equal({"Error one" & vbCrLf & "ERROR debug four" & vbCrLf}, Texts(Extract(m, "one ignored letter")))
                   m.R.Items.Clear()
                   m.R.Items.Add("F")
                   Assert.Equal({"info three" & vbCrLf & "ERROR debug four" & vbCrLf}, Texts(Extract(m, "one required letter")))
               End Sub, Pick("a.txt"))
    End Sub

    <Fact>
    Public Sub EachInputFileGetsAnOutputFileOfItsOwn()
        Input("a.txt", Numbered("a", 1, 2)) : Input("b.txt", Numbered("b", 1, 2))
        OnForm(Sub(m)
                   AddFiles(m)
                   m.RadioButton8.Checked = True
                   Dim outs As String() = Extract(m, "out")
                   Assert.Equal({"a_lines.txt", "b_lines.txt"}, outs.Select(Function(f) Path.GetFileName(f).Substring(16)))
                   Assert.Equal({Numbered("a", 1, 2), Numbered("b", 1, 2)}, Texts(outs))
               End Sub, Pick("a.txt", "b.txt"))
    End Sub

    <Fact>
    Public Sub SplitEveryNLinesNumbersThePartsAcrossTheRun()
        Input("a.txt", Numbered("a", 1, 3)) : Input("b.txt", Numbered("b", 1, 2))
        OnForm(Sub(m)
                   AddFiles(m)
                   m.cLinesPerFile.Text = "2"
                   Dim outs As String() = Extract(m, "out")
                   Assert.Equal({"a_0001.txt", "a_0002.txt", "b_0002.txt", "b_0003.txt"}, outs.Select(Function(f) Path.GetFileName(f).Substring(16)))
                   Assert.Equal({Numbered("a", 1, 2), "a3" & vbCrLf, "b1" & vbCrLf, "b2" & vbCrLf}, Texts(outs))
               End Sub, Pick("a.txt", "b.txt"))
    End Sub

    <Fact>
    Public Sub SplitEveryNMegabytesKeepsEachPartWithinTheSizeAndAnEmptyBoxMeansNoLimit()
        ' Each line is 262142 x's plus CR LF, 262144 bytes, so two lines make 524288, half of
        ' 1048576. The test expects parts of 2, 2 and 1 lines at 0.5, and one file when the box is
        ' empty.
        Dim line As String = New String("x"c, 262142) & vbCrLf
        Input("a.txt", String.Concat(Enumerable.Repeat(line, 5)))
        OnForm(Sub(m)
                   AddFiles(m)
                   m.cMBPerFile.Text = "0.5"
                   Dim outs As String() = Extract(m, "half")
                   Assert.Equal({"a_0001.txt", "a_0002.txt", "a_0003.txt"}, outs.Select(Function(f) Path.GetFileName(f).Substring(16)))
                   Assert.Equal({line & line, line & line, line}, Texts(outs))
                   m.cMBPerFile.Text = ""
                   Assert.Equal({String.Concat(Enumerable.Repeat(line, 5))}, Texts(Extract(m, "empty")))
               End Sub, Pick("a.txt"))
    End Sub

    <Fact>
    Public Sub NewLinesAreWindowsUnixOrEachFilesOwn()
        ' Windows and Unix endings rewrite every line, and a last line with no ending gets one.
        ' The file's own ending keeps LF and CR LF; none.txt, which has none, gets CR LF. Outputs
        ' sort crlf, lf, none by name.
        Input("lf.txt", "1" & vbLf & "2" & vbLf) : Input("crlf.txt", "3" & vbCrLf & "4" & vbCrLf) : Input("none.txt", "5")
        OnForm(Sub(m)
                   AddFiles(m)
                   Assert.Equal({"1|2|3|4|5|".Replace("|", vbCrLf)}, Texts(Extract(m, "windows")))
                   m.RadioButton5.Checked = True
                   Assert.Equal({"1|2|3|4|5|".Replace("|", vbLf)}, Texts(Extract(m, "unix")))
                   m.RadioButton7.Checked = True
                   m.RadioButton8.Checked = True
                   Assert.Equal({"3" & vbCrLf & "4" & vbCrLf, "1" & vbLf & "2" & vbLf, "5" & vbCrLf}, Texts(Extract(m, "auto")))
               End Sub, Pick("lf.txt", "crlf.txt", "none.txt"))
    End Sub

    <Fact>
    Public Sub PauseResumesAndCancelStopsTheRun()
        ' Only the lines at every 100000th, where the loop reports its progress, are kept.
        Input("big.txt", String.Concat(Enumerable.Range(1, 300000).Select(Function(i) If(i Mod 100000 = 0, "keep", "x") & vbCrLf)))
        Input("small.txt", "keep small" & vbCrLf)
        Dim pauseTexts As New List(Of String)
        ' The harness runs each click only while Button13 is enabled, that is, during the run. The
        ' first click pauses and the button reads Resume; the second resumes and it reads Pause.
        Dim click As Action(Of Main) = Sub(x)
                                           x.Button12.PerformClick()
                                           pauseTexts.Add(x.Button12.Text)
                                       End Sub
        OnForm(Sub(m)
                   AddFiles(m)
                   m.R.Items.Add("keep")
                   Assert.Equal({String.Concat(Enumerable.Repeat("keep" & vbCrLf, 3)) & "keep small" & vbCrLf}, Texts(Extract(m, "paused")))
                   ' The newest entry comes first, so "Resumed." sits at a lower index than
                   ' "Paused."; the lower bound of 0 also requires that it is present.
                   Assert.InRange(Array.IndexOf(Log(m), "Resumed."), 0, Array.IndexOf(Log(m), "Paused."))
               End Sub, Pick("big.txt", "small.txt"), click, click)
        Assert.Equal({"Resume", "Pause"}, pauseTexts)
        OnForm(Sub(m)
                   AddFiles(m)
                   m.R.Items.Add("keep")
                   ' Canceling while big.txt is being read ends the run before small.txt is
                   ' started; the single output has no "small", and "Operation canceled." is the
                   ' newest entry.
                   Assert.DoesNotContain("small", Texts(Extract(m, "canceled")).Single())
                   Assert.Equal("Operation canceled.", Log(m)(0))
                   Assert.DoesNotContain("Working on: small.txt", Log(m))
               End Sub, Pick("big.txt", "small.txt"), New Action(Of Main)(Sub(x) x.Button13.PerformClick()))
    End Sub

    <Fact>
    Public Sub DemoEndsTheRunPastOneHundredLinesWithTheUpgradePrompt()
        ' The demo stops after 101 of the 150 lines and shows a dialog with an empty title,
        ' answered No.
        Input("a.txt", Numbered("a", 1, 150))
        OnForm(Sub(m)
                   AddFiles(m)
                   Assert.Equal({Numbered("a", 1, 101)}, Texts(Extract(m, "out")))
               End Sub, Pick("a.txt"), "No")
        Assert.Equal({"Open", ""}, Titles)
    End Sub

    <Fact>
    Public Sub LogShowsTheNewestFirstAndKeepsAThousand()
        OnForm(Sub(m)
                   ' 1001 entries go into a log that keeps 1000, so n1 is dropped, n1001 is first,
                   ' and n2 is last, at index 999.
                   For i = 1 To 1001
                       m.Say("n" & i)
                   Next
                   Assert.Equal(1000, m.RESULTS.Items.Count)
                   Assert.Equal("n1001", Log(m)(0))
                   Assert.Equal("n2", Log(m)(999))
               End Sub)
    End Sub
End Class
