' Drives the real form as a user does, with its files in a temporary working directory.
Public Class fRemindTests
    Implements IDisposable

    ''' <summary>
    ''' Each record has seven day flags from Monday to Sunday, a quoted time, a sound number and a
    ''' quoted description, so the Monday and Wednesday flags here list as "M-W----".
    ''' </summary>
    Const Standup = "1,0,1,0,0,0,0,""09:30:00"",1,""Standup"""
    Const Weekend = "0,0,0,0,0,1,1,""10:00:00"",2,""Weekend"""

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own random folder and starts
    ''' with no leftover reminder or option files.
    ''' </summary>
    ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ReadOnly OldFolder As String = Environment.CurrentDirectory
    Dim Window As fRemind

    Sub New()
        Directory.CreateDirectory(Folder)
        For Each Name In {"remind1.wav", "remind2.wav", "remind3.wav"}
            ' The sound files are copied from the test output folder so that plain file names
            ' resolve once the working directory moves here.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name), Path.Combine(Folder, Name))
        Next
        ' The options line is the sound number, then 1 or 0 for looping. After sound 3 is picked
        ' and looping is cleared, OptionsAreSavedAndReadBack expects "3,0,".
        File.WriteAllText(Path.Combine(Folder, "NOptions.ini"), "1,1," & vbCrLf)
        ' The form reads and writes its files by relative name, so this process-wide change points
        ' it at the temporary folder.
        Environment.CurrentDirectory = Folder
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' Window stays Nothing in tests that never build the form in this process, such as the
        ' corrupt-file test.
        Window?.Dispose()
        ' The old directory is restored before the folder is deleted, so the process is not left
        ' in a removed directory.
        Environment.CurrentDirectory = OldFolder
        Directory.Delete(Folder, True)
    End Sub

    Sub Start(ParamArray Records() As String)
        ' "-1" ends the record list, and every saved file the tests expect ends with it too.
        File.WriteAllLines("NReminders.ini", Records.Concat({"-1"}))
        ' The file must be written before Show, because Rows is read right after Start and already
        ' holds the listed records.
        Window = New fRemind
        Window.Show()
    End Sub

    Function Saved() As String()
        Return File.ReadAllLines("NReminders.ini")
    End Function

    Function Rows() As String()
        ' Rows are trimmed because list entries can carry trailing padding.
        Return Window.ListBox1.Items.Cast(Of String).Select(Function(Row) Row.TrimEnd()).ToArray()
    End Function

    ' Runs the form's timers until Done holds or the time is up.
    Sub Pump(Milliseconds As Integer, Optional Done As Func(Of Boolean) = Nothing)
        Dim Ends = DateTime.Now.AddMilliseconds(Milliseconds)
        ' The loop runs until the deadline passes or until Done returns True. AndAlso keeps a
        ' missing Done from being called.
        Do While DateTime.Now < Ends And Not (Done IsNot Nothing AndAlso Done())
            ' No message loop runs during a test, so DoEvents is what lets the form's timers tick.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Clicks Button in the message box that Action shows, and returns the message (msgbox_text in Mono's MessageBoxForm).
    Function Answer(Button As String, Action As Action) As String
        Dim Message As String = Nothing
        ' A Windows Forms timer ticks on this thread even while the modal box runs its own loop,
        ' so the handler can find and close the box.
        Dim Clicker As New Timer With {.Interval = 200}
        AddHandler Clicker.Tick,
            Sub()
                ' The box list is copied first, because clicking a button closes a form and
                ' changes OpenForms.
                For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(F) F.GetType().Name = "MessageBoxForm").ToArray()
                    ' The timer is stopped first so that a later tick cannot click a second box
                    ' the form may show next.
                    Clicker.Stop()
                    Message = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
                    ' "&" is removed because button captions can carry mnemonic marks, such as
                    ' "&Yes".
                    Box.Controls.OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = Button).PerformClick()
                Next
            End Sub
        Clicker.Start()
        ' Action blocks until the box closes. If no box appears, Message stays Nothing.
        Action()
        Clicker.Dispose()
        Return Message
    End Function

    <Fact>
    Sub StartListsRemindersAndRunsTheClock()
        Start(Standup, Weekend)
        Assert.Equal({"M-W---- 09:30:00 Standup", "-----SS 10:00:00 Weekend"}, Rows())
        Pump(1500)
        ' The regex splits the label into a time, a day name and trailing spaces. The time may be
        ' 0 to 2 seconds behind now.
        Dim Shown = Text.RegularExpressions.Regex.Match(Window.lTOD.Text, "^(.+) (\w+) *$")
        Assert.Equal(DateTime.Today.DayOfWeek.ToString(), Shown.Groups(2).Value)
        Assert.InRange((TimeOfDay - CDate(Shown.Groups(1).Value)).TotalSeconds, 0, 2)
    End Sub

    ' Replacing a bad file ends through End, so the program runs in its own process here, and
    ' xdotool presses Return (OK, Yes, OK) in each message box it shows.
    <Fact>
    Sub FirstStartReplacesACorruptRemindersFile()
        ' The description's closing quote is missing, so the record cannot be read.
        File.WriteAllText("NReminders.ini", "0,0,0,0,0,0,0,""00:00:00"",1,""Unended" & vbCrLf)
        Using Program = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarraRel.exe") & """") With {.UseShellExecute = False})
            ' For up to 30 rounds, the test waits a second for an exit and then presses Return in
            ' the visible GarraRel window.
            For Press = 1 To 30
                If Program.WaitForExit(1000) Then Exit For
                Diagnostics.Process.Start("xdotool", "search --onlyvisible --name GarraRel windowfocus --sync key Return").WaitForExit()
            Next
            ' A program still running after the last round is killed so that it does not outlive
            ' the test.
            If Not Program.HasExited Then Program.Kill()
        End Using
        ' The bad file is replaced by one default record and the terminator.
        Assert.Equal({"0,0,0,0,0,0,0,""00:00:00"",1,""Default Reminder""", "-1"}, Saved())
    End Sub

    <Fact>
    Sub AddAppendsADefaultedReminder()
        Start(Standup)
        Assert.StartsWith("A new reminder has been added.", Answer("OK", AddressOf Window.bNewAlert.PerformClick))
        Assert.Equal({Standup, "0,0,0,0,0,0,0,""00:00:00"",1,""New Reminder""", "-1"}, Saved())
        Assert.Equal("------- 00:00:00 New Reminder", Rows().Last())
    End Sub

    <Fact>
    Sub EditFillsAndEnablesThePanel()
        Start(Standup, Weekend)
        Window.ListBox1.SelectedIndex = 1
        Window.bEdit.PerformClick()
        Assert.True(Window.Panel1.Enabled)
        Assert.Equal({False, False, False, False, False, True, True},
                     {Window.cMo.Checked, Window.cTu.Checked, Window.cWe.Checked, Window.cTh.Checked, Window.cFr.Checked, Window.cSa.Checked, Window.cSu.Checked})
        Assert.Equal("10:00:00", Window.tTime.Text)
        Assert.Equal("Weekend", Window.tDes.Text)
        ' Waits up to 1.5 seconds for the mode label, which the form's timer shows after the edit
        ' starts.
        Pump(1500, Function() Window.lMode.Visible)
        Assert.True(Window.lMode.Visible)
    End Sub

    <Fact>
    Sub SaveRewritesTheEditedReminder()
        Start(Standup, Weekend)
        Window.ListBox1.SelectedIndex = 0
        Window.bEdit.PerformClick()
        Window.cMo.Checked = False
        Window.cFr.Checked = True
        Window.tTime.Text = "07:15:00"
        Window.tDes.Text = "Gym ""A"""
        ' Written as it stands, the quote left the file unreadable on reload. Answer fails the test
        ' on the corrupt-file message that would then show, rather than hang on it.
        Answer("No", AddressOf Window.Button2.PerformClick)
        ' The embedded double quotes are saved as single quotes, so the record stays readable.
        Assert.Equal({"0,0,1,0,1,0,0,""07:15:00"",1,""Gym 'A'""", Weekend, "-1"}, Saved())
        Assert.Equal({"--W-F-- 07:15:00 Gym 'A'", "-----SS 10:00:00 Weekend"}, Rows())
    End Sub

    <Fact>
    Sub SaveRefusesABadTimeAndAsksForNoDays()
        Start(Standup, Weekend)
        Dim Before = Saved()
        Window.ListBox1.SelectedIndex = 0
        Window.bEdit.PerformClick()
        ' Each pair holds a bad time and the start of the message it should produce. The file must
        ' stay unchanged after each one.
        For Each Bad In {({"7:15:00", "Incorrect time! It's too short?"}), ({"07.15:00", "Incorrect time format!"}),
                         ({"24:00:00", "Your hours cannot be that value!"}), ({"07:60:00", "Your left minute digit is not correct!"})}
            Window.tTime.Text = Bad(0)
            Assert.StartsWith(Bad(1), Answer("OK", AddressOf Window.Button2.PerformClick))
            Assert.Equal(Before, Saved())
        Next
        Window.tTime.Text = "07:15:00"
        Window.cMo.Checked = False
        Window.cWe.Checked = False
        ' With every day cleared, Save asks for confirmation, and answering No leaves the file as
        ' it was.
        Assert.StartsWith("You appear to have selected no days", Answer("No", AddressOf Window.Button2.PerformClick))
        Assert.Equal(Before, Saved())
    End Sub

    <Fact>
    Sub DeleteDropsTheSelectedReminder()
        Start(Standup, Weekend)
        Window.ListBox1.SelectedIndex = 0
        Window.bEdit.PerformClick()
        Answer("Yes", AddressOf Window.bDelete.PerformClick)
        Assert.Equal({Weekend, "-1"}, Saved())
        Assert.Equal({"-----SS 10:00:00 Weekend"}, Rows())
    End Sub

    <Fact>
    Sub AlertShowsOnlyTodaysDueReminderAndRaisesTheWindow()
        ' The form is made before the due time is taken, so its slow first start does not pass it.
        Window = New fRemind
        Dim Due = DateTime.Now.AddSeconds(2).ToString("HH:mm:ss")
        ' DayOfWeek counts from Sunday = 0, so the slot order starts on Monday: Monday gives (1+6)
        ' Mod 7 = 0, and Sunday gives 6.
        Dim Slot = (DateTime.Today.DayOfWeek + 6) Mod 7
        ' Days(True) sets only today's flag, and Days(False) sets every flag except today's. Only
        ' the first record should fire.
        Dim Days = Function(Wanted As Boolean) String.Join(",", Enumerable.Range(0, 7).Select(Function(D) If((D = Slot) = Wanted, "1", "0")))
        File.WriteAllLines("NReminders.ini", {Days(True) & ",""" & Due & """,1,""Due""", Days(False) & ",""" & Due & """,1,""Other""", "-1"})
        Window.Show()
        ' Waits for the first alert, then waits 1.5 seconds more so that any wrong second alert
        ' has time to appear.
        Pump(6000, Function() Window.Alert.Items.Count > 0)
        Pump(1500)
        ' The first 11 characters of each alert are dropped, and the rest is compared.
        Assert.Equal({"> " & Due & " Due"}, Window.Alert.Items.Cast(Of String).Select(Function(A) A.Substring(11)))
        Pump(2500, Function() Window.TopMost)
        Assert.True(Window.TopMost)
    End Sub

    ' Six records: the DEMO message is the first alert.
    Sub StartWithAnAlert()
        ' Six records are one more than the demo limit of five, so the DEMO message is added as
        ' the first alert.
        Start(Enumerable.Repeat(Standup, 6).ToArray())
        Window.Alert.SelectedIndex = 0
    End Sub

    <Fact>
    Sub ClearRemovesTheSelectedAlertAndClearAllEmptiesTheList()
        StartWithAnAlert()
        Window.bSilence.PerformClick()
        ' Index 1 is the line that Silence has just added. Clearing it leaves only the DEMO
        ' message.
        Window.Alert.SelectedIndex = 1
        Window.bClear.PerformClick()
        Assert.Equal(1, Window.Alert.Items.Count)
        Assert.StartsWith("This DEMO version", CStr(Window.Alert.Items(0)))
        ' Silencing with no snooze chosen leaves SnoozeAlarm at 23:59:59.
        Assert.Equal("23:59:59", SnoozeAlarm)
        Window.Alert.SelectedIndex = 0
        Window.bSilence.PerformClick()
        Window.bClear2.PerformClick()
        Assert.Empty(Window.Alert.Items)
        Assert.Equal("23:59:59", SnoozeAlarm)
    End Sub

    <Fact>
    Sub SnoozeAddsItsLineAndSilencesTheAlert()
        StartWithAnAlert()
        Pump(2500, Function() Window.TopMost)
        Assert.True(Window.TopMost)
        ' Index 5 snoozes for one hour, as the next assertion checks.
        Window.CombSnooze.SelectedIndex = 5
        Window.bSilence.PerformClick()
        Dim Line As String = Window.Alert.Items(1)
        Assert.StartsWith("Snoozed until ", Line)
        ' The snooze time must fall within the 2 seconds before now plus one hour.
        Assert.InRange((CDate(Line.Substring(14)) - TimeOfDay.AddHours(1)).TotalSeconds, -2, 0)
        Pump(2500, Function() Not Window.TopMost)
        Assert.False(Window.TopMost)
    End Sub

    <Fact>
    Sub OptionsAreSavedAndReadBack()
        Start(Standup)
        Window.bOptions.PerformClick()
        Assert.True(Window.Panel2.Visible)
        Window.sSound3.Checked = True
        Window.SelectLooped.Checked = False
        Window.bTrySound.PerformClick()
        Window.bSaveOptions.PerformClick()
        Assert.False(Window.Panel2.Visible)
        Assert.Equal("3,0,", File.ReadAllText("NOptions.ini").Trim())
        ' The form is rebuilt from disk to prove that the options are read back from the file and
        ' not kept in memory.
        Window.Dispose()
        Start(Standup)
        Assert.True(Window.sSound3.Checked)
        Assert.False(Window.SelectLooped.Checked)
    End Sub

    <Fact>
    Sub AboutShowsItsMessage()
        Start(Standup)
        Assert.StartsWith("GarraRel", Answer("OK", AddressOf Window.bAbout.PerformClick))
    End Sub

    <Fact>
    Sub ExitAnsweredNoKeepsRunning()
        Start(Standup)
        Assert.Contains("Are you absolutely certain", Answer("No", AddressOf Window.bEnd.PerformClick))
        Assert.True(Window.Visible)
    End Sub

    <Fact>
    Sub DemoListsOnlyFiveReminders()
        Start(Enumerable.Repeat(Standup, 6).ToArray())
        ' Only five of the six records are listed in the demo.
        Assert.Equal(5, Rows().Length)
        Assert.Equal({"This DEMO version will handle 5 reminders. The full version will handle 5000."}, Window.Alert.Items.Cast(Of String))
    End Sub

End Class
