' Pulls lines out of a queue of text files into new output files, driven by one form. Files picked
' in a dialog are queued in ListBox1, and the entries in R and R2 filter lines by inclusion and
' exclusion. Both term lists are written to text files in the startup folder after each add or
' delete, and are reloaded when the form loads. Button6 runs the whole extraction on the UI
' thread, reading each file line by line and applying the line range and term filters. Kept lines
' go to one combined file, one file per input, or numbered parts split by line count or size.
' Application.DoEvents keeps the form live, so Pause and Cancel can set the shared IS_PAUSED and
' IS_CANCELLED flags that the loop checks after each line.
Imports Windows_Extract_Lines.basGeneral
Imports Windows_Extract_Lines.basOBRILIN
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public Class Main
    ''' <summary>
    ''' Paths in the startup folder where the R and R2 entries are saved between runs by
    ''' SaveReplacements1/2 and read back by LoadReplacements1/2.
    ''' </summary>
    Public chkFile1 As String = Application.StartupPath & "\chkfile1.txt"
    Public chkFile2 As String = Application.StartupPath & "\chkfile2.txt"
    ''' <summary>
    ''' Set by Button13 and Button12 and checked by the read loop in Button6_Click after every line,
    ''' so a click takes effect within one line of input.
    ''' </summary>
    Public IS_CANCELLED As Boolean = False
    Public IS_PAUSED As Boolean = False

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        INIT_OBRILIN()
        cLinesPerFile.Items.Add("10000")
        cLinesPerFile.Items.Add("100000")
        cLinesPerFile.Items.Add("250000")
        cLinesPerFile.Items.Add("500000")
        cLinesPerFile.Items.Add("1000000")
        cLinesPerFile.Text = "100000"

        cMBPerFile.Items.Add("1")
        cMBPerFile.Items.Add("5")
        cMBPerFile.Items.Add("10")
        cMBPerFile.Items.Add("50")
        cMBPerFile.Items.Add("100")
        cMBPerFile.Items.Add("500")
        cMBPerFile.Items.Add("1000")
        cMBPerFile.Text = "10"

        Say("Extract your lines!")
        UpdateStats()

        RadioButton2.Checked = True

        LoadReplacements1()
        LoadReplacements2()
    End Sub
    Private Sub lblURL_Click(sender As Object, e As EventArgs) Handles lblURL.Click
        OPEN_ORDERING_URL()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ORDERBUTTON.Click
        OPEN_ORDERING_URL()
    End Sub
    Public Sub Say(s As String)
        On Error Resume Next
        ' The newest message goes to the top. Once the list grows past 1000 entries, the entry at
        ' index 1000 is removed, so the log never holds more than 1000 lines.
        RESULTS.Items.Insert(0, TimeOfDay.ToLongTimeString & " - " & s)
        Dim maxC As Integer = 1000
        If RESULTS.Items.Count > maxC Then
            RESULTS.Items.RemoveAt(maxC)
        End If
        ' Lets the form repaint and handle clicks while Button6_Click is still running its loop on
        ' the UI thread.
        Application.DoEvents()
    End Sub


    Private Sub RESULTS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RESULTS.SelectedIndexChanged

    End Sub

    Private Sub chkRecursive_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkRecursive_ClientSizeChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs)

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "All Files|*"
        Dim fn As String = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i = 0 To OpenFileDialog1.FileNames.Count - 1
                fn = Filename_Only(OpenFileDialog1.FileNames(i))
                If IsBinaryExtension(fn) Then
                    If MsgBox("This looks like a binary file:" & vbCrLf & vbCrLf & fn & vbCrLf & vbCrLf & "Are you sure you want to add it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Binary") = MsgBoxResult.No Then GoTo DoNext
                End If
                ' Each entry holds the display name, 500 spaces and then "<>" with the full path.
                ' The padding pushes the path out of view, and Get_Part splits on "<>" later: part
                ' 1 for the name, part 2 for the path.
                ListBox1.Items.Add(fn & Space(500) & "<>" & OpenFileDialog1.FileNames(i))
DoNext:
            Next
        End If
        UpdateStats()
    End Sub
    ''' <summary>
    ''' Called after every change to ListBox1 so the label's count matches the queue.
    ''' </summary>
    Public Sub UpdateStats()
        On Error Resume Next
        lblFileCount.Text = ListBox1.Items.Count & " files"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        If ListBox1.Items.Count = 0 Then Exit Sub
        If MsgBox("Would you like to clear the list?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Clear") = MsgBoxResult.Yes Then
            ListBox1.Items.Clear()
        End If
        UpdateStats()

    End Sub
    ''' <summary>
    ''' TSEP is enabled only while RadioButton9 or RadioButton1 is checked; every other mode
    ''' disables it.
    ''' </summary>
    Public Sub CheckSep()
        On Error Resume Next
        If RadioButton9.Checked Then
            TSEP.Enabled = True
        Else
            If RadioButton1.Checked Then
                TSEP.Enabled = True
            Else
                TSEP.Enabled = False
            End If
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        CheckSep()
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        CheckSep()
        tFROM.Focus()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)
        CheckSep()
    End Sub
    Public Sub DeleteSelected()
        On Error Resume Next
        ' Uses the display-name half of the selected entry. With nothing selected, Text is empty,
        ' so the method exits without asking.
        Dim fn As String = Trim(Get_Part(ListBox1.Text, "<>", 1))
        If fn = "" Then Exit Sub
        If MsgBox("Would you like to remove this item?" & vbCrLf & vbCrLf & fn, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Remove") = MsgBoxResult.Yes Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
        UpdateStats()

    End Sub
    Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteSelected()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        ' The test fails both for the first row and for no selection (-1).
        If ListBox1.SelectedIndex > 0 Then
            Dim newindex As Integer = ListBox1.SelectedIndex - 1
            ' Inserting the copy one row higher shifts the original down by one, so it is removed
            ' at newindex + 2. Example: selected 3 gives a copy at 2, and the original, now at 4,
            ' is removed.
            ListBox1.Items.Insert(newindex, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(newindex + 2)
            ListBox1.SelectedIndex = newindex
        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ' The copy is inserted below the next row, so the original keeps its index and can be
            ' removed by SelectedIndex. Example: selected 2 gives a copy at 4; removing 2 moves
            ' the copy to 3, which is newindex - 1.
            Dim newindex As Integer = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(newindex, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = newindex - 1
        End If
    End Sub

    Private Sub R_KeyDown(sender As Object, e As KeyEventArgs) Handles R.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteSelected2()
        End If
    End Sub
    Private Sub R2_KeyDown(sender As Object, e As KeyEventArgs) Handles R2.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteSelected3()
        End If
    End Sub
    Private Sub R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles R.KeyPress

    End Sub

    Private Sub R_SelectedIndexChanged(sender As Object, e As EventArgs) Handles R.SelectedIndexChanged

    End Sub
    Public Sub DeleteSelected2()
        On Error Resume Next
        Dim fn As String = Trim(Get_Part(R.Text, "<>", 1))
        If fn = "" Then Exit Sub
        If MsgBox("Would you like to remove this item?" & vbCrLf & vbCrLf & fn, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Remove") = MsgBoxResult.Yes Then
            R.Items.RemoveAt(R.SelectedIndex)
        End If
        ' The list is saved even when the user answers No, so the file always mirrors R.
        SaveReplacements1()
    End Sub
    Public Sub DeleteSelected3()
        On Error Resume Next
        Dim fn As String = Trim(Get_Part(R2.Text, "<>", 1))
        If fn = "" Then Exit Sub
        If MsgBox("Would you like to remove this item?" & vbCrLf & vbCrLf & fn, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Remove") = MsgBoxResult.Yes Then
            R2.Items.RemoveAt(R2.SelectedIndex)
        End If
        SaveReplacements2()
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        DeleteSelected2()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        On Error Resume Next
        ' A blank answer, including a cancelled prompt, adds nothing.
        Dim s As String = Trim(InputBox("Only extract lines that contain:"))
        If Trim(s) = "" Then Exit Sub
        R.Items.Add(s)
        SaveReplacements1()
    End Sub
    ''' <summary>
    ''' Joins the entries of R with "&lt;&amp;#" so Button6_Click can split them back apart.
    ''' Example: "abc" and "x y" give "abc&lt;&amp;#x y". An empty list returns "", which turns the
    ''' inclusion filter off.
    ''' </summary>
    Public Function REQUIRED_STRING() As String
        On Error Resume Next
        If R.Items.Count < 1 Then Return ""
        Dim s As String = ""
        For i = 0 To R.Items.Count - 1
            s &= R.Items(i).ToString
            If i < R.Items.Count - 1 Then s &= "<&#"
        Next
        Return s

    End Function
    ''' <summary>
    ''' Same joining as REQUIRED_STRING, applied to R2. An empty result turns the exclusion filter
    ''' off.
    ''' </summary>
    Public Function IGNORED_STRING() As String
        On Error Resume Next
        If R2.Items.Count < 1 Then Return ""
        Dim s As String = ""
        For i = 0 To R2.Items.Count - 1
            s &= R2.Items(i).ToString
            If i < R2.Items.Count - 1 Then s &= "<&#"
        Next
        Return s

    End Function
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        On Error Resume Next
        If ListBox1.Items.Count = 0 Then
            MsgBox("You haven't added any files!" & vbCrLf & vbCrLf & "Add some files so we can extract lines from them.", MsgBoxStyle.Information, "Notice")
            Exit Sub
        End If
        Dim i As Integer
        Dim s As String
        Dim numF As Integer = 1
        Dim outDir As String = ""
        Dim outFile As String = ""
        Dim fn As String = ""
        Dim ext As String
        outDir = tOUT.Text
        ' A backslash is appended and any doubled ones after the first character are collapsed, so
        ' paths with or without a trailing slash both work and a share's leading "\\" stays. For
        ' example, "C:\Output\" becomes "C:\Output\\" and then "C:\Output\".
        outDir &= "\"
        outDir = Mid(outDir, 1, 1) & ReplaceAnyCase(Mid(outDir, 2), "\\", "\")
        MakeADir(outDir)
        If Not Directory.Exists(outDir) Then
            MsgBox("Unable to create output directory!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        Dim fname$ = ""
        Say("Starting line extraction...")
        Button6.Enabled = False
        Button12.Enabled = True
        Button13.Enabled = True
        Button12.Text = "Pause"
        IS_CANCELLED = False
        IS_PAUSED = False
        ' nL counts lines read from the current input file. The linecount values count written
        ' lines: linecountF and linecountL for the current output part, linecountT for the whole
        ' run.
        Dim nL As Integer = 0
        Dim cL As String = ""
        ' The very large defaults mean "no split": only RadioButton4 or RadioButton10 sets a real
        ' limit, and a zero or non-numeric entry falls back to the default.
        Dim destLinesPerFile As Double = 1000000000000000000
        If RadioButton4.Checked Then destLinesPerFile = Val(cLinesPerFile.Text)
        If destLinesPerFile < 1 Then destLinesPerFile = 1000000000000000000
        Dim destMBPerFile As Double = 999999999999999
        If RadioButton10.Checked Then destMBPerFile = Val(cMBPerFile.Text)
        If destMBPerFile <= 0 Then destMBPerFile = 999999999999999
        ' Megabytes become a length limit. Example: 10 gives 10 * 1024 * 1024 = 10,485,760.
        Dim destBytesPerFile As Double = destMBPerFile * 1024 * 1024
        Dim EL As String = vbCrLf
        If RadioButton5.Checked Then EL = vbLf
        Dim destLine As Double
        Dim s1 As String
        Dim parts() As String
        Dim ignoreL() As String
        Dim okay As Boolean
        Dim haveR As Boolean = False
        Dim haveI As Boolean = False
        ' Terms are lowercased here and each line is lowercased before InStr, so matching ignores
        ' case.
        Dim x1 As String = LCase(REQUIRED_STRING())
        Dim x2 As String = LCase(IGNORED_STRING())

        If Len(x1) > 0 Then haveR = True
        If Len(x2) > 0 Then haveI = True
        ' Split of an empty string yields one empty element. This is harmless because empty terms
        ' are skipped and haveR/haveI gate the filters.
        parts = Split(x1, "<&#")
        ignoreL = Split(x2, "<&#")
        destLine = 1

        Dim TOL As Double = 10000000000000000
        If RadioButton1.Checked Or RadioButton9.Checked Then
            destLine = Val(tFROM.Text)
            TOL = Val(tTO.Text)
        End If
        If destLine < 1 Then destLine = 1
        If TOL < 1 Then TOL = 10000000000000000
        Dim linecountF As Double = 0
        Dim linecountT As Double = 0
        Dim linecountL As Double = 0
        Dim fw As StreamWriter

        If RadioButton2.Checked Then
            ' In single-file mode one output file is named once for the whole run. outFile is
            ' never changed afterwards, so each close and reopen below appends to that same file.
            outFile = outDir & Date_String() & "_" & Time_String() & "_lines.txt"
            fw = File.AppendText(outFile)
        End If
        For x = 0 To ListBox1.Items.Count - 1
            s = Trim(ListBox1.Items(x).ToString)
            ' Entries without the "<>" marker have no path part, so they are logged and skipped.
            If InStr(s, "<>") = 0 Then Say("Error on " & s) : GoTo DoNext
            fn = Get_Part(s, "<>", 2)
            fname = Filename_Only(fn)
            ext = GetFileExtension(fname)
            If RadioButton8.Checked Then
                ' The output name is built from date, time and the input name with its extension
                ' removed. Example: "data.csv" gives "<date>_<time>_data_lines.txt". KillAFile
                ' removes any file of that name, so the append starts empty.
                outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_lines.txt"
                KillAFile(outFile)
            ElseIf RadioButton4.Checked Then
                ' Part files carry numF padded to four digits, for example "_0001.txt". numF is
                ' not reset between inputs, so numbering continues across the run.
                outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_" & numF.ToString.PadLeft(4, "0") & ".txt"
                KillAFile(outFile)
            ElseIf RadioButton10.Checked Then
                outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_" & numF.ToString.PadLeft(4, "0") & ".txt"
                KillAFile(outFile)
            End If

            Application.DoEvents()
            fw.Close()
            fw = File.AppendText(outFile)
            ' The existence check after AppendText catches an output path that could not be
            ' created, and it ends the whole run.
            If Not File.Exists(outFile) Then MsgBox("Unable to create output file!", MsgBoxStyle.Critical, "Error") : IS_CANCELLED = True : GoTo DoneAll

            Say("Working on: " & fname)
            ' An input file that can't be opened is logged and skipped.
            Dim objReader As StreamReader = Nothing
            objReader = New StreamReader(fn)
            If objReader Is Nothing Then Say("Error on " & fname) : fw.Close() : GoTo DoNext
            ' Autodetect keeps the file's own line ending, found at its first line: LF alone, or
            ' else CR LF, which is also taken for a file that has no line ending.
            If RadioButton7.Checked Then
                Dim det As New StreamReader(fn)
                Dim prev As Integer = -1
                ' Reads characters until the first LF or the end, keeping the one just before it.
                ' Example: "a\r\nb" stops with prev = 13 (CR), so CR LF is chosen; "a\nb" stops
                ' with prev = 97, so LF is chosen.
                Do While det.Peek() <> -1 And det.Peek() <> 10
                    prev = det.Read()
                Loop
                EL = If(det.Peek() = 10 And prev <> 13, vbLf, vbCrLf)
                det.Close()
            End If
            nL = 0
            Do While objReader.Peek() <> -1
                nL += 1
                cL = objReader.ReadLine()
                ' The line is read before the range test, so nL counts every line. Passing TOL
                ' ends this file early, and lines before destLine are read but not written.
                If nL > TOL Then Exit Do
                If nL < destLine Then GoTo DoNextF
                ' Inclusion filter: okay starts True and becomes False once any term is found in
                ' the line. A line that contains none of the terms is skipped.
                If haveR Then
                    okay = True
                    For i = 0 To UBound(parts)
                        s1 = Trim(parts(i))
                        If s1 <> "" Then
                            If InStr(LCase(cL), s1) > 0 Then
                                okay = False
                            End If
                        End If
                    Next
                    If okay = True Then GoTo DoNextF
                End If
                ' Exclusion filter: a line that contains any term is skipped. It runs only on
                ' lines that already passed the inclusion filter.
                If haveI Then
                    okay = False
                    For i = 0 To UBound(ignoreL)
                        s1 = Trim(ignoreL(i))
                        If s1 <> "" Then
                            If InStr(LCase(cL), s1) > 0 Then
                                okay = True
                            End If
                        End If
                    Next
                    If okay Then GoTo DoNextF
                End If
                fw.Write(cL & EL)

                linecountL += Len(cL & EL)
                linecountF += 1
                linecountT += 1
                ' In the trial build, the run stops once more than 100 lines in total have been
                ' written, counted across all inputs.
                If IS_TRIAL_VERSION Then
                    If linecountT > 100 Then
                        If MsgBox("Demo limited to 100 lines. Please upgrade to remove limits.", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "") = MsgBoxResult.Yes Then OPEN_ORDERING_URL()
                        ' GoTo DoneAll skips the Close after the read loop, so the writer and
                        ' the reader are closed here.
                        fw.Close()
                        objReader.Close()
                        GoTo DoneAll
                    End If
                End If

                ' Progress is logged every 100,000 lines read, whether or not they were written.
                If nL Mod 100000 = 0 Then Say(fname & " = Processing Line " & nL)
                ' When either limit is reached, the part counters reset and a new output name is
                ' built with the next numF. Example: with 100000 lines per file, the 100,000th
                ' written line closes "_0001.txt" and the next line goes to "_0002.txt".
                If linecountF >= destLinesPerFile Or linecountL >= destBytesPerFile Then
                    linecountF = 0
                    linecountL = 0
                    numF += 1
                    If RadioButton8.Checked Then
                        outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_lines.txt"
                        KillAFile(outFile)
                    ElseIf RadioButton4.Checked Then
                        outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_" & numF.ToString.PadLeft(4, "0") & ".txt"
                        KillAFile(outFile)
                    ElseIf RadioButton10.Checked Then
                        outFile = outDir & Date_String() & "_" & Time_String() & "_" & ReplaceAnyCase(fname, "." & ext, "") & "_" & numF.ToString.PadLeft(4, "0") & ".txt"
                        KillAFile(outFile)
                    End If

                    Application.DoEvents()
                    fw.Close()
                    fw = File.AppendText(outFile)
                End If
DoNextF:
                If IS_CANCELLED Then Exit Do
                ' While paused, the loop only pumps messages, so Button12 can clear IS_PAUSED and
                ' let reading go on.
                While IS_PAUSED
                    Application.DoEvents()
                    Application.DoEvents()
                    Application.DoEvents()
                End While
            Loop
            fw.Close()
            objReader.Close()

            ' Cancelling skips the remaining queue entries and goes straight to the summary.
            If IS_CANCELLED Then GoTo DoneAll
DoNext:
        Next
DoneAll:
        ' Logs the path of the last output file written.
        Say(outFile)
        If IS_CANCELLED Then
            Say("Operation canceled.")
        Else
            Say("The extraction of lines is complete!")
        End If
        Button6.Enabled = True
        Button12.Enabled = False
        Button13.Enabled = False
        ' Removing the file name from outFile leaves its folder, which Process.Start opens.
        If chkOpen.Checked Then Process.Start(ReplaceAnyCase(outFile, Filename_Only(outFile), ""))

    End Sub
    ''' <summary>
    ''' Each entry is followed by "&lt;&lt;&lt;###&gt;&gt;&gt;", including the last one. An empty
    ''' list writes an empty file.
    ''' </summary>
    Public Sub SaveReplacements1()
        On Error Resume Next
        Dim data As String = ""
        If R.Items.Count = 0 Then
        Else
            For i = 0 To R.Items.Count - 1
                data &= R.Items(i).ToString & "<<<###>>>"
            Next
        End If
        SaveTextToFile(data, chkFile1, "", False, False)
    End Sub
    Public Sub LoadReplacements1()
        On Error Resume Next
        If Not File.Exists(chkFile1) Then Exit Sub
        Dim t As String = basGeneral.GetFileContents(chkFile1, "")
        Dim parts() As String
        Dim arrayT As String = ""
        ' The trailing delimiter leaves an empty last piece, which the length check drops.
        ' Example: "x<<<###>>>y<<<###>>>" gives "x", "y" and "", and only "x" and "y" are added.
        parts = Split(t, "<<<###>>>")
        For i = 0 To UBound(parts)
            arrayT = parts(i)
            If Len(arrayT) > 0 Then
                R.Items.Add(arrayT)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same format as SaveReplacements1, applied to R2 and chkFile2.
    ''' </summary>
    Public Sub SaveReplacements2()
        On Error Resume Next
        Dim data As String = ""
        If R2.Items.Count = 0 Then
        Else
            For i = 0 To R2.Items.Count - 1
                data &= R2.Items(i).ToString & "<<<###>>>"
            Next
        End If
        SaveTextToFile(data, chkFile2, "", False, False)
    End Sub
    Public Sub LoadReplacements2()
        On Error Resume Next
        If Not File.Exists(chkFile2) Then Exit Sub
        Dim t As String = basGeneral.GetFileContents(chkFile2, "")
        Dim parts() As String
        Dim arrayT As String = ""
        parts = Split(t, "<<<###>>>")
        For i = 0 To UBound(parts)
            arrayT = parts(i)
            If Len(arrayT) > 0 Then
                R2.Items.Add(arrayT)
            End If
        Next
    End Sub

    Private Sub TSEP_TextChanged(sender As Object, e As EventArgs)
        On Error Resume Next
        UpdateStats()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        DeleteSelected()
    End Sub
    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        CheckSep()
        ' Range mode RadioButton9 fixes the first line at 1, and focus moves to tTO so only the
        ' last line needs typing.
        tFROM.Text = "1"
        tTO.Focus()
    End Sub

    ''' <summary>
    ''' Each combo box can be edited only while its own split mode is checked.
    ''' </summary>
    Public Sub Check2()
        On Error Resume Next
        cLinesPerFile.Enabled = RadioButton4.Checked
        cMBPerFile.Enabled = RadioButton10.Checked

    End Sub
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        Check2()

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        Check2()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        On Error Resume Next
        Dim s As String = Trim(InputBox("Ignore lines that contain:"))
        If Trim(s) = "" Then Exit Sub
        R2.Items.Add(s)
        SaveReplacements2()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        DeleteSelected3()
    End Sub

    Private Sub cLinesPerFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cLinesPerFile.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Typing or picking a line count selects the split-by-lines mode.
    ''' </summary>
    Private Sub cLinesPerFile_TextChanged(sender As Object, e As EventArgs) Handles cLinesPerFile.TextChanged
        On Error Resume Next
        RadioButton4.Checked = True

    End Sub

    Private Sub cMBPerFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cMBPerFile.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Typing or picking a size selects the split-by-size mode.
    ''' </summary>
    Private Sub cMBPerFile_TextChanged(sender As Object, e As EventArgs) Handles cMBPerFile.TextChanged
        On Error Resume Next
        RadioButton10.Checked = True

    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        Check2()

    End Sub

    ''' <summary>
    ''' Toggles IS_PAUSED and relabels the button so it shows the action the next click will take.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If IS_PAUSED Then
            IS_PAUSED = False
            Say("Resumed.")
            Button12.Text = "Pause"
        Else
            IS_PAUSED = True
            Say("Paused.")
            Button12.Text = "Resume"
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Takes effect the next time the read loop checks the flag after a line, or right after
        ' resuming if the run is paused.
        IS_CANCELLED = True
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        On Error Resume Next
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tOUT.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

End Class
