' Saves the map automatically on a repeating timer into a ring of ten numbered slot files. Init
' must run before SetSettings, because SetSettings uses the timer that Init creates. Init also
' picks the starting slot. Each timer tick then writes that slot and advances to the next one.
Imports System.IO, System.Threading, System.Timers

''' <summary>
''' Управляет созданием резервных копий карты.
''' </summary>
Friend NotInheritable Class Backups
    Private Sub New()
    End Sub

    Private Shared BackupTimer As System.Timers.Timer
    Private Shared BackupFilePrefix As String = "MapBackups\Auto"
    Private Shared BackupFilePostfix As String = ".unr"
    Private Shared MaxBackupsCount As Integer = 10
    Private Shared CurrentBackupNumber As Integer = 0

    Public Shared Sub Init()
        BackupTimer = New System.Timers.Timer
        BackupTimer.AutoReset = True
        CurrentBackupNumber = CalcCurrentBackupNumber()
        ' SaveBackup takes no parameters, which VB accepts for this event through relaxed delegate
        ' conversion. With no SynchronizingObject set, the timer raises Elapsed on a thread-pool
        ' thread.
        AddHandler BackupTimer.Elapsed, AddressOf SaveBackup
    End Sub

    ''' <summary>
    ''' Returns the first slot with no file. If all ten exist, it returns the slot with the oldest
    ''' write time, so the stalest backup is overwritten first. For example, if slot 3 has the
    ''' earliest time, it returns 3.
    ''' </summary>
    Private Shared Function CalcCurrentBackupNumber() As Integer
        Dim i As Integer
        For i = 0 To MaxBackupsCount - 1
            If Not File.Exists(FileNameForSlot(i)) Then Return i
        Next i
        Dim bestnumber As Integer = 0, modtime As Date = File.GetLastWriteTime(FileNameForSlot(0))
        For i = 1 To MaxBackupsCount - 1
            Dim t As Date = File.GetLastWriteTime(FileNameForSlot(i))
            If t < modtime Then
                modtime = t
                bestnumber = i
            End If
        Next
        Return bestnumber
    End Function

    Private Shared Function FileNameForSlot(ByVal slotNum As Integer) As String
        Return InMyDir(BackupFilePrefix & slotNum & BackupFilePostfix)
    End Function

    Public Shared Sub SetSettings(ByVal enabled As Boolean, ByVal minutesBetweenSaving As Integer)
        If minutesBetweenSaving <= 0 Then
            Throw New Exception("Time between backups must be at least 1.")
        End If
        ' Converts minutes to milliseconds; for example, 5 becomes 300000.
        BackupTimer.Interval = minutesBetweenSaving * 60 * 1000
        BackupTimer.Enabled = enabled
    End Sub

    Private Shared Sub SaveBackup()
        SaveMapInternal(FileNameForSlot(CurrentBackupNumber))
        ' After slot 9, the number wraps back to 0.
        CurrentBackupNumber = (CurrentBackupNumber + 1) Mod MaxBackupsCount
    End Sub

    Private Shared Sub SaveMapInternal(ByVal name As String)
        UnrW.MapSave(name, True)
    End Sub
End Class
