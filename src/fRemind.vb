''' <summary>
''' Runs a weekly reminder window. Reminders are kept in parallel arrays from slot 1 up to
''' RemindMax; they are read from a comma-separated text file and rewritten whole to it, and each
''' one is shown as a line in ListBox1, where list index i is record i+1. The Check timer adds a
''' line to Alert when today's field of a record is 1 and the clock equals its time. The Alerter
''' timer turns pending alerts into sound and brings the window forward, while the snooze and clear
''' buttons steer it through SnoozeAlarm, Silence and DoneSoundOnce. Save, Delete and New all go
''' through WriteReminders, then clear ListBox1 and call LoadReminders, so the arrays and the list
''' stay in step.
''' </summary>
Public Class fRemind

    ' Added in PCM wav source for PlayMe (Note ogg compress not supported).
    Dim PlayMe1 As New System.Media.SoundPlayer    ' Reminder sound to play
    ''' <summary>
    ''' The three players match WhichSound values 1, 2 and 3. GetSound points each one at its own
    ''' wav file and loads it at start-up, before any timer can call Play.
    ''' </summary>
    Dim PlayMe2 As New System.Media.SoundPlayer    ' Reminder sound to play alt
    Dim PlayMe3 As New System.Media.SoundPlayer    ' Reminder sound to play alt

    ''' <summary>
    ''' Reads the sound choice and the looping flag, in that order, and sets the Options panel
    ''' controls to match them.
    ''' </summary>
    Public Sub LoadOptions()
        On Error GoTo ErrorTrap
        FileOpen(1, "NOptions.ini", OpenMode.Input)
        Input(1, WhichSound)
        Input(1, LoopSoundYesNo)
        FileClose(1)


        ' Only values 1 to 3 tick a radio button; any other value leaves the radio buttons as they
        ' were.
        Select Case WhichSound
            Case 1
                sSound1.Checked = True
            Case 2
                sSound2.Checked = True
            Case 3
                sSound3.Checked = True
        End Select


        If LoopSoundYesNo = 1 Then
            SelectLooped.Checked = True
        Else
            SelectLooped.Checked = False
        End If

        Exit Sub

' Any read failure lands here. It writes defaults (sound 1, looping on), and End stops the
' program, so the new file is used only on the next start.
ErrorTrap:
        FileClose(1)
        FileOpen(1, "NOptions.ini", OpenMode.Output)
        Write(1, 1)
        Write(1, 1)
        FileClose(1)
        MsgBox("The 'NOptions.INI' file is either missing or corrupted! A default Options file has been created. Please restart.", MsgBoxStyle.Exclamation)
        End
    End Sub

    ''' <summary>
    ''' Writes the two values in the same order LoadOptions reads them. There is no error trap here,
    ''' so a write failure raises an exception to the caller.
    ''' </summary>
    Public Sub SaveOptions()
        FileOpen(1, "NOptions.ini", OpenMode.Output)
        Write(1, WhichSound)
        Write(1, LoopSoundYesNo)
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Appends to ListBox1 without clearing it, so every caller that reloads must clear the list
    ''' first. RemindMax ends as the number of records read.
    ''' </summary>
    Public Sub LoadReminders()
        ' Load all Reminders in from the file NReminders.INI
        On Error GoTo ErrorTrap

        FileOpen(1, "NReminders.ini", OpenMode.Input)


        For Cnt = 1 To 10000

            ' The first field of each record also serves as the end marker, so it is read and
            ' tested before the other nine fields.
            Input(1, Mo(Cnt))

            ' At most five records are loaded. When a sixth would start, its slot is set to -1, a
            ' notice is added to Alert and RemindMax becomes 5. For example, a file with 8 records
            ' shows only records 1 to 5.
            If Cnt = 6 Then
                Mo(Cnt) = -1
                Beep()
                Alert.Items.Add("This DEMO version will handle 5 reminders. The full version will handle 5000.")
                FileClose(1)
                RemindMax = Cnt - 1
                Exit Sub
            End If

            ' WriteReminders writes -1 as the last line. For example, two records followed by -1
            ' give Cnt = 3, so RemindMax = 2.
            If Mo(Cnt) = -1 Then

                FileClose(1)
                RemindMax = Cnt - 1
                Exit Sub
            End If

            ' The field order must match the order of the Write calls in WriteReminders, or every
            ' later field shifts.
            Input(1, Tu(Cnt))
            Input(1, We(Cnt))
            Input(1, Th(Cnt))
            Input(1, Fr(Cnt))
            Input(1, Sa(Cnt))
            Input(1, Su(Cnt))
            Input(1, UKTime(Cnt))
            Input(1, Snd(Cnt))
            Input(1, Description(Cnt))

            ' Now build up a 'pretty' reminder line.
            If Mo(Cnt) = 1 Then
                ' Each of the seven day arrays adds one character, either its letter or "-". For
                ' example, the values 1,0,1,0,1,0,0 give "M-W-F--".
                Build = "M"
            Else
                Build = "-"
            End If
            If Tu(Cnt) = 1 Then
                Build = Build & "T"
            Else
                Build = Build & "-"
            End If
            If We(Cnt) = 1 Then
                Build = Build & "W"
            Else
                Build = Build & "-"
            End If
            If Th(Cnt) = 1 Then
                Build = Build & "T"
            Else
                Build = Build & "-"
            End If
            If Fr(Cnt) = 1 Then
                Build = Build & "F"
            Else
                Build = Build & "-"
            End If
            If Sa(Cnt) = 1 Then
                Build = Build & "S"
            Else
                Build = Build & "-"
            End If
            If Su(Cnt) = 1 Then
                Build = Build & "S"
            Else
                Build = Build & "-"
            End If

            ' The description is padded with spaces to 55 characters. For example, "M-W-F--
            ' 09:30:00 Call back" is followed by 46 spaces. Lines are added in record order, which
            ' is what makes list index i map to record i+1.
            ListBox1.Items.Add(Build & " " & UKTime(Cnt) & " " & Description(Cnt) & Space(55 - Len(Description(Cnt))))

        Next

        Exit Sub

' This runs on any failure while reading, including a record that ends early. Both answers end the
' program; Yes first writes a default file.
ErrorTrap:
        FileClose(1)
        MsgBox("The 'NReminders.INI' file is either missing or corrupted!", MsgBoxStyle.Exclamation)
        Ans = MsgBox("Would you like to create a default 'NReminders.INI' file?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        ' The default file is one record with no days set, followed by the end marker.
        If Ans = MsgBoxResult.Yes Then
            ' Initilise the 'NReminders.INI'
            FileOpen(1, "NReminders.ini", OpenMode.Output)
            Write(1, 0) 'Mondays
            Write(1, 0) 'Tuesdays
            Write(1, 0) 'Weds
            Write(1, 0) 'Thursdays
            Write(1, 0) 'Fridays
            Write(1, 0) 'Saturdays
            Write(1, 0) 'Sundays
            ' Write separates values with commas and puts quotes around strings. WriteLine then
            ' ends the record's line after the description.
            Write(1, "00:00:00") 'Time
            Write(1, 1) 'Sounds
            WriteLine(1, "Default Reminder") 'Description
            ' On its own line, -1 is read as the first field of the next record and stops
            ' LoadReminders.
            WriteLine(1, -1)
            FileClose(1)
            MsgBox("Default file created. The application will now close. Please restart it.", MsgBoxStyle.Information)
            End
        Else
            End
        End If

    End Sub

    Private Sub fRemind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reminders, sounds and options are all loaded before any timer is enabled, so the first
        ' tick sees RemindMax, the loaded players and WhichSound.
        LoadReminders()

        EditMode = 1

        GetSound()

        LoadOptions()

        ' The time of day can never be later than 23:59:59, so this value keeps the snooze branch
        ' of Alerter_Tick switched off until a snooze is set.
        SnoozeAlarm = "23:59:59"

        ' The order of these items must match the SelectedIndex cases in bSilence_Click.
        CombSnooze.Items.Add("5 mins")
        CombSnooze.Items.Add("10 mins")
        CombSnooze.Items.Add("15 mins")
        CombSnooze.Items.Add("20 mins")
        CombSnooze.Items.Add("30 mins")
        CombSnooze.Items.Add("1 hour")
        CombSnooze.Items.Add("2 hours")

        Check.Enabled = True
        Alerter.Enabled = True
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Refreshes the clock label, then scans every loaded record for one that is due now.
    ''' </summary>
    Private Sub Check_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.Tick
        ' Check every 1 second to... update TOD clock and to check if this is a time to display an alert
        UkDay = DateTime.Today.DayOfWeek

        ' Each day name is padded to ten characters so that alert lines and the clock label line
        ' up.
        Select Case UkDay
            Case DayOfWeek.Monday
                UkDayName = "Monday    "
            Case DayOfWeek.Tuesday
                UkDayName = "Tuesday   "
            Case DayOfWeek.Wednesday
                UkDayName = "Wednesday "
            Case DayOfWeek.Thursday
                UkDayName = "Thursday  "
            Case DayOfWeek.Friday
                UkDayName = "Friday    "
            Case DayOfWeek.Saturday
                UkDayName = "Saturday  "
            Case DayOfWeek.Sunday
                UkDayName = "Sunday    "
        End Select

        lTOD.Text = TimeOfDay & " " & UkDayName

        ' A record raises an alert only when its field for today is 1 and a tick falls on exactly
        ' its stored second. For example, "09:30:00" matches only a tick between 09:30:00 and
        ' 09:30:01.
        For Cnt = 1 To RemindMax
            Select Case UkDay
                Case DayOfWeek.Monday
                    If Mo(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Tuesday
                    If Tu(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Wednesday
                    If We(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Thursday
                    If Th(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Friday
                    If Fr(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Saturday
                    If Sa(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
                Case DayOfWeek.Sunday
                    If Su(Cnt) = 1 And TimeOfDay = CDate(UKTime(Cnt)) Then
                        Alert.Items.Add(UkDayName & " > " & UKTime(Cnt) & " " & Description(Cnt))
                    End If
            End Select
        Next Cnt
    End Sub

    ''' <summary>
    ''' A double-click and the Edit button both load the selected record into the edit panel.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        EditReminder()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Changing the selection throws away any unsaved edits and turns edit mode off, so Edit
        ' must be pressed again before saving.
        ClearEditBox()
    End Sub

    Private Sub bEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEdit.Click
        EditReminder()
    End Sub

    Private Sub bEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEnd.Click
        ' Answering Yes stops the program at once, and no reminders are checked after that.
        Ans = MsgBox("WARNING!" & Chr(13) & "This will close the Remind program causing it to no longer remind you." & Chr(13) & "Are you absolutely certain that you want to close it?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If Ans = MsgBoxResult.Yes Then
            End
        End If

    End Sub

    ''' <summary>
    ''' Setting Panel1.Enabled to False also tells WriteReminders not to take values from the panel,
    ''' and it stops the lMode blink in Timer1_Tick.
    ''' </summary>
    Private Sub ClearEditBox()
        cMo.Checked = False
        cTu.Checked = False
        cWe.Checked = False
        cTh.Checked = False
        cFr.Checked = False
        cSa.Checked = False
        cSu.Checked = False
        tTime.Text = "00:00:00"
        tDes.Text = ""
        Panel1.Enabled = False

    End Sub


    ''' <summary>
    ''' Checks the time text one step at a time and stops at the first problem found, so only one
    ''' message is shown for each press.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Fully verify the edited record and save it to the NReminders.INI file.


        ' First verify the time . It can only be left as 00:00:00 or any number between:
        ' 00:00:01 to 23:59:59, not out of range (i.e. > 23:59:59 or < 00:00:00)
        If Len(tTime.Text) <> 8 Then
            MsgBox("Incorrect time! It's too short?" & Chr(13) & "Like this > 11:59:30", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The colons must be the third and sixth characters.
        If Mid(tTime.Text, 3, 1) <> ":" Or Mid(tTime.Text, 6, 1) <> ":" Then
            MsgBox("Incorrect time format! Use the : character like this 12:00:59", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Digit checks come first, then a range check on the value. For example, "24:00:00" passes
        ' the digit checks for 2 and 4, but Val gives 24, which is over 23.
        If Mid(tTime.Text, 1, 1) < "0" Or Mid(tTime.Text, 1, 1) > "2" Then
            MsgBox("Your left hour digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Mid(tTime.Text, 2, 1) < "0" Or Mid(tTime.Text, 2, 1) > "9" Then
            MsgBox("Your right hour digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(Mid(tTime.Text, 1, 2)) < 0 Or Val(Mid(tTime.Text, 1, 2)) > 23 Then
            MsgBox("Your hours cannot be that value!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' The first minute digit may only be 0 to 5, so values such as 60 to 99 fail here before
        ' the range check.
        If Mid(tTime.Text, 4, 1) < "0" Or Mid(tTime.Text, 4, 1) > "5" Then
            MsgBox("Your left minute digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Mid(tTime.Text, 5, 1) < "0" Or Mid(tTime.Text, 5, 1) > "9" Then
            MsgBox("Your right minute digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(Mid(tTime.Text, 4, 2)) < 0 Or Val(Mid(tTime.Text, 4, 2)) > 59 Then
            MsgBox("Your minutes cannot be that value!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' Seconds follow the same rules as minutes.
        If Mid(tTime.Text, 7, 1) < "0" Or Mid(tTime.Text, 7, 1) > "5" Then
            MsgBox("Your left seconds digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Mid(tTime.Text, 8, 1) < "0" Or Mid(tTime.Text, 8, 1) > "9" Then
            MsgBox("Your right seconds digit is not correct!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(Mid(tTime.Text, 7, 2)) < 0 Or Val(Mid(tTime.Text, 7, 2)) > 59 Then
            MsgBox("Your seconds cannot be that value!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A record with no days is kept but never raises an alert.
        If cMo.Checked = False And cTu.Checked = False And cWe.Checked = False And cTh.Checked = False And cFr.Checked = False And cSa.Checked = False And cSu.Checked = False Then
            Ans = MsgBox("You appear to have selected no days of the week?" & Chr(13) & "Are you sure you want to do that?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
            If Ans <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If


        ' Irrespective of whether you might have a good time format (or not) you will delete it, 
        '  re-write file and re-load it.
        WriteReminders()
        ' The file is written before the list is cleared and reloaded, because LoadReminders
        ' appends and reads the file back into the arrays.
        ClearEditBox()
        ListBox1.Items.Clear()
        LoadReminders()

    End Sub

    ''' <summary>
    ''' Panel1 is disabled before WriteReminders runs, so the selected record is skipped and not
    ''' rewritten, which removes it from the file.
    ''' </summary>
    Private Sub bDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDelete.Click
        ' Delete a reminder

        Ans = MsgBox("Are you sure you want to delete the selected reminder", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
        If Ans = MsgBoxResult.Yes Then
            Panel1.Enabled = False
            WriteReminders()
            ClearEditBox()
            ListBox1.Items.Clear()
            LoadReminders()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the whole file from the arrays. The record at ListBox1.SelectedIndex + 1 gets
    ''' special handling: it is replaced from the edit panel if Panel1 is enabled, and dropped if it
    ''' is not.
    ''' </summary>
    Private Sub WriteReminders()
        FileOpen(1, "NReminders.ini", OpenMode.Output)

        ' Re-Save all the remaining Reminders to the file NReminders.INI and then re-load it

        For Cnt = 1 To RemindMax

            ' If a DELETE then simply write all other records, but not the selected one (i.e. Do nothing) .
            If Cnt <> ListBox1.SelectedIndex + 1 Then
                ' Records other than the selected one are written back unchanged, using the same
                ' field order LoadReminders reads.
                Write(1, Mo(Cnt))
                Write(1, Tu(Cnt))
                Write(1, We(Cnt))
                Write(1, Th(Cnt))
                Write(1, Fr(Cnt))
                Write(1, Sa(Cnt))
                Write(1, Su(Cnt))
                Write(1, UKTime(Cnt))
                Write(1, Snd(Cnt))
                WriteLine(1, Description(Cnt))

            Else
                ' If an EDIT then verify as much data as possible. If it's a new record, write it..
                ' Only if in SAVE mode (i.e. selected the SAVE button! Not if you're here because of a DELETE)
                If Panel1.Enabled = True Then
                    ' Each day box becomes 1 or 0, in the same order as the day arrays.
                    If cMo.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cTu.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cWe.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cTh.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cFr.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cSa.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If
                    If cSu.Checked = True Then
                        Write(1, 1)
                    Else
                        Write(1, 0)
                    End If

                    ' The time is written exactly as typed; Button2_Click has already checked it.
                    Write(1, tTime.Text)
                    ' The sound code comes from the radio buttons in the Options panel, and only
                    ' the checked one writes a value.
                    If sSound1.Checked = True Then
                        Write(1, 1)
                    End If
                    If sSound2.Checked = True Then
                        Write(1, 2)
                    End If
                    If sSound3.Checked = True Then
                        Write(1, 3)
                    End If
                    ' Write puts quotes around strings, so a double quote inside the description
                    ' would break the field when it is read back. It is replaced with a single
                    ' quote.
                    WriteLine(1, Replace(tDes.Text, """", "'"))

                End If
            End If
        Next Cnt

        ' The end marker always follows the last record, even when no records remain.
        WriteLine(1, -1)
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Fills the next slot with defaults. For example, RemindMax 3 becomes 4, and slot 4 gets no
    ''' days, time 00:00:00 and sound 1.
    ''' </summary>
    Private Sub bNewAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNewAlert.Click
        ' Simply add a new record defaulted and load.

        RemindMax = RemindMax + 1
        Mo(RemindMax) = 0
        Tu(RemindMax) = 0
        We(RemindMax) = 0
        Th(RemindMax) = 0
        Fr(RemindMax) = 0
        Sa(RemindMax) = 0
        Su(RemindMax) = 0
        UKTime(RemindMax) = "00:00:00"
        Snd(RemindMax) = 1
        Description(RemindMax) = "New Reminder"
        ' SelectedIndex + 1 becomes 0, which no record number equals, so WriteReminders writes
        ' every record, the new one included, straight from the arrays.
        ListBox1.SelectedIndex = -1
        WriteReminders()

        ' The list is cleared because LoadReminders appends.
        ListBox1.Items.Clear()
        LoadReminders()
        MsgBox("A new reminder has been added. You can now edit it.", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Handles three cases. If the snooze time has passed, it sounds and raises the window. If
    ''' there are alerts not covered by a snooze, it sounds, honouring the looping option. Otherwise
    ''' it stops the sound and lowers the window.
    ''' </summary>
    Private Sub Alerter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alerter.Tick
        ' First if there is an ALERT message then put it in the App forefront.
        If TimeOfDay > CDate(SnoozeAlarm) Then
            Select Case WhichSound
                Case 1
                    PlayMe1.Play()
                Case 2
                    PlayMe2.Play()
                Case 3
                    PlayMe3.Play()
            End Select

            If TopMost = False Then
                TopMost = True
            End If

            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If


        Else

            ' Silence holds the alert count at the time of the snooze. While the count is
            ' unchanged the sound stays quiet; one more alert makes the counts differ and starts
            ' it again.
            If Alert.Items.Count > 0 And Silence <> Alert.Items.Count Then

                ' Play whatever sound..
                If DoneSoundOnce <> 1 Then
                    Select Case WhichSound
                        Case 1
                            PlayMe1.Play()
                        Case 2
                            PlayMe2.Play()
                        Case 3
                            PlayMe3.Play()
                    End Select
                End If

                If TopMost = False Then
                    TopMost = True
                End If

                If Me.WindowState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Normal
                End If


                ' Setting the flag after the first play is what makes the no-looping option play
                ' the sound only once.
                If LoopSoundYesNo = 0 Then
                    DoneSoundOnce = 1
                End If

            Else

                ' Stopping only the selected player assumes the sound choice has not changed since
                ' that player started.
                Select Case WhichSound     ' KILL any playing sound!
                    Case 1
                        PlayMe1.Stop()
                    Case 2
                        PlayMe2.Stop()
                    Case 3
                        PlayMe3.Stop()
                End Select

                TopMost = False

            End If
        End If


    End Sub

    Private Sub Alert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alert.SelectedIndexChanged
        ' Make the clear/clearall buttons work once you select an item in the ALERT messages
        CombSnooze.Enabled = True
        bClear.Enabled = True
        bClear2.Enabled = True
        bSilence.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears only the selected alert. It also resets the snooze and the sound flags, so any alerts
    ''' that remain will sound again.
    ''' </summary>
    Private Sub bClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClear.Click
        ' To stop the repeating sound play
        DoneSoundOnce = 0
        Silence = -1

        ' With nothing selected, only the sound flags are reset and no alert is removed.
        If Alert.SelectedIndex > -1 Then
            Alert.Items.RemoveAt(Alert.SelectedIndex)

            bClear.Enabled = False
            bClear2.Enabled = False
            bSilence.Enabled = False
            CombSnooze.Enabled = False
            SnoozeAlarm = "23:59:59"
        End If


    End Sub

    ''' <summary>
    ''' Load reads each wav file straight away, so a missing or unsupported file fails at start-up
    ''' and not when a reminder is due. A failure ends the program.
    ''' </summary>
    Public Sub GetSound()
        On Error GoTo ErrorTrap

        ' This pre-loads the sounds file reminder1.wav for later use.
        PlayMe1.SoundLocation = "remind1.wav"
        PlayMe1.Load()
        PlayMe2.SoundLocation = "remind2.wav"
        PlayMe2.Load()
        PlayMe3.SoundLocation = "remind3.wav"
        PlayMe3.Load()
        Exit Sub

ErrorTrap:
        MsgBox("One of the sound files 'remind1.wav', 'remind2.wav' or 'remind3.wav' which are the audible files to play when a reminder occurs is either missing or not saved in PCM format!" & Chr(13) & Chr(13) & "Cannot continue! Please fix the WAV file.", MsgBoxStyle.Exclamation)
        End
    End Sub

    ''' <summary>
    ''' Enables Panel1 first, which marks edit mode for WriteReminders and Timer1. It then fills the
    ''' panel from record SelectedIndex + 1.
    ''' </summary>
    Public Sub EditReminder()
        ' Simply show the reminder in the GUI
        '  NOTE: Spiltting the reminders information from the screen, to an object is not worth it - as it doesn't require an UPDATE from
        '        the GUI to the "object-stored dynamic memory data"  (which then in theory could be used in flipping from one screen to the next)

        Panel1.Enabled = True

        If Mo(ListBox1.SelectedIndex + 1) = 1 Then
            cMo.Checked = True
        Else
            cMo.Checked = False
        End If
        If Tu(ListBox1.SelectedIndex + 1) = 1 Then
            cTu.Checked = True
        Else
            cTu.Checked = False
        End If
        If We(ListBox1.SelectedIndex + 1) = 1 Then
            cWe.Checked = True
        Else
            cWe.Checked = False
        End If
        If Th(ListBox1.SelectedIndex + 1) = 1 Then
            cTh.Checked = True
        Else
            cTh.Checked = False
        End If
        If Fr(ListBox1.SelectedIndex + 1) = 1 Then
            cFr.Checked = True
        Else
            cFr.Checked = False
        End If
        If Sa(ListBox1.SelectedIndex + 1) = 1 Then
            cSa.Checked = True
        Else
            cSa.Checked = False
        End If

        If Su(ListBox1.SelectedIndex + 1) = 1 Then
            cSu.Checked = True
        Else
            cSu.Checked = False
        End If

        ' The stored time and description are shown as they are, ready for Button2_Click to check
        ' again.
        tTime.Text = UKTime(ListBox1.SelectedIndex + 1)
        tDes.Text = Description(ListBox1.SelectedIndex + 1)


    End Sub

    Private Sub bAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAbout.Click
        MsgBox("GarraRel" & Chr(13) & "Copyright - Sample Software 2007" & Chr(13) & "www.sample-software.example", MsgBoxStyle.Information)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While edit mode is on, each tick toggles lMode so the label blinks; otherwise it stays
        ' hidden.
        If Panel1.Enabled = True Then
            lMode.Visible = Not lMode.Visible
        Else
            lMode.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Sets SnoozeAlarm to now plus the chosen delay and records the current alert count in
    ''' Silence. For example, choosing "15 mins" at 14:00:00 gives 14:15:00.
    ''' </summary>
    Private Sub bSilence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSilence.Click
        ' Snooze (i.e. delay future reminders for a while)
        bClear.Enabled = True
        bClear2.Enabled = True
        bSilence.Enabled = True

        Select Case CombSnooze.SelectedIndex
            Case 0
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(5))
            Case 1
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(10))
            Case 2
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(15))
            Case 3
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(20))
            Case 4
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(30))
            Case 5
                SnoozeAlarm = CStr(TimeOfDay.AddHours(1))
            Case 6
                SnoozeAlarm = CStr(TimeOfDay.AddHours(2))
            ' When no delay is chosen, SelectedIndex is -1, and this default of five minutes
            ' applies.
            Case Else
                SnoozeAlarm = CStr(TimeOfDay.AddMinutes(5))
        End Select
        Alert.Items.Add("Snoozed until " & SnoozeAlarm)
        ' The count is taken after the "Snoozed until" line is added, so that line does not count
        ' as a new alert in Alerter_Tick.
        Silence = Alert.Items.Count

    End Sub

    Private Sub bClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClear2.Click
        ' Clear ALL the messages
        Silence = -1
        DoneSoundOnce = 0

        ' The list is cleared only when an alert is selected; the flags above are reset either
        ' way.
        If Alert.SelectedIndex > -1 Then
            Alert.Items.Clear()
            bClear.Enabled = False
            bClear2.Enabled = False
            bSilence.Enabled = False
            CombSnooze.Enabled = False
            SnoozeAlarm = "23:59:59"
        End If

    End Sub

    Private Sub bOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOptions.Click
        Panel2.Visible = True
    End Sub

    Private Sub bSaveOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSaveOptions.Click
        ' Copies the checked radio button into WhichSound before saving. If none is checked,
        ' WhichSound keeps its previous value.
        If sSound1.Checked Then
            WhichSound = 1
        End If
        If sSound2.Checked Then
            WhichSound = 2
        End If
        If sSound3.Checked Then
            WhichSound = 3
        End If
        ' LoopSoundYesNo is stored as 1 or 0, the values LoadOptions and Alerter_Tick test for.
        If SelectLooped.Checked Then
            LoopSoundYesNo = 1
        Else
            LoopSoundYesNo = 0
        End If
        SaveOptions()
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Plays the sound for the checked radio button without saving it, so a choice can be heard
    ''' before Save.
    ''' </summary>
    Private Sub bTrySound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTrySound.Click
        If sSound1.Checked Then
            PlayMe1.Play()
        End If
        If sSound2.Checked Then
            PlayMe2.Play()
        End If
        If sSound3.Checked Then
            PlayMe3.Play()
        End If
    End Sub

End Class
