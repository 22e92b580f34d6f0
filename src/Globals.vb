' Shared state of the reminder form, read and written by its subs.
Module Globals

    ' One slot a reminder, from 1 up to RemindMax, as far as the read loop in LoadReminders goes.
    Public Mo(10000), Tu(10000), We(10000), Th(10000), Fr(10000), Sa(10000), Su(10000) As Integer
    Public Snd(10000) As Integer
    Public UKTime(10000), Description(10000) As String

    Public RemindMax, WhichSound, LoopSoundYesNo, Ans, EditMode, UkDay, Silence, DoneSoundOnce As Integer
    Public Build, SnoozeAlarm, UkDayName As String

End Module
