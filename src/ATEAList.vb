''' <summary>
''' Entries are ordered by today's time, then application, then arguments. updateArray keeps that
''' order on each insert.
''' </summary>
Public Class ATEAList : Inherits List(Of ATEA)

#Region "support subs"
    Private Sub Del(ByRef FileName As String)
        IO.File.Delete(FileName)
        GC.Collect()
    End Sub
#End Region

#Region "main subs"

    ''' <summary>
    ''' Inserts at the count of entries that sort strictly before temp. With times 08:00, 09:00,
    ''' 09:00 and a new 09:00 entry with the same application and arguments, the position is 1,
    ''' ahead of the equal ones. This always returns 0, and any failure is rethrown with a generic
    ''' message.
    ''' </summary>
    Function updateArray(ByRef temp As ATEA) As Integer
        With Me
            Try
                Dim relativePosition As Integer = 0

                For Each p As ATEA In Me
                    If CDate(p._time.todaysTime) < CDate(temp._time.todaysTime) Then
                        relativePosition += 1
                    ElseIf CDate(p._time.todaysTime) = CDate(temp._time.todaysTime) Then
                        If p._application < temp._application Then
                            relativePosition += 1
                        ElseIf p._application = temp._application Then
                            If p._arguements < temp._arguements Then
                                relativePosition += 1
                            End If
                        End If
                    End If
                Next

                .Insert(relativePosition, temp)

            Catch ex As Exception
                Throw New Exception("There has been an error updating the main array. Please restart.")
            End Try
            GC.Collect()
            Return 0
        End With
    End Function

    Sub SaveToFile(ByRef dir As String, ByRef fileName As String)
        Dim sw As IO.StreamWriter
        With Me
            Try
                IO.Directory.CreateDirectory(dir)
            Catch
                ' doesn't matter if it works or the directory exists already.
            End Try

            Try
                ' Deleting first makes AppendText start from an empty file, so the save replaces
                ' the old contents.
                Del(fileName)
                sw = IO.File.AppendText(fileName)

                For Each p As ATEA In Me
                    ' Startup entries are kept only in the batch file, never in this file.
                    If p._StartUp = False Then
                        p.updateShortName()
                        ' Open reads field 0 as the application, fields 1 to 7 as the schedule,
                        ' field 8 as the enabled flag and field 9 as the arguments. So
                        ' _time.ToString must yield exactly seven "|"-separated fields, and
                        ' arguments containing "|" change the count so that Open skips the line.
                        sw.WriteLine(p._application & "|"c & p._time.ToString & "|"c & p._Enabled & "|"c & p._arguements)
                    End If
                Next

                sw.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            makeBatch()
            loadBatch()
            MemoryManagement.FlushMemory()
        End With
    End Sub

    ''' <summary>
    ''' Reads the batch file only when its size equals My.Settings.batchFileSize, which makeBatch
    ''' stores, so a file of any other size is ignored. Each "start" line becomes an enabled startup
    ''' entry with a default SMTWTFS.
    ''' </summary>
    Sub loadBatch()
        ' The batch file is loaded using the rL.
        ' The items loaded from batch are put into a small array and the accepted. The main class will handle the rest of the work.

        Dim folderName As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        Dim fileName As String = My.Settings.batchFileName
        Dim sr As IO.StreamReader

        If folderName.EndsWith("\") = False Then
            folderName = folderName + "\"
        End If

        fileName = folderName + fileName

        If IO.File.Exists(fileName) = True Then
            If My.Computer.FileSystem.GetFileInfo(fileName).Length = My.Settings.batchFileSize Then
                sr = IO.File.OpenText(fileName) ' Open the batch file

                ' For each line execute these items.
                Do While sr.Peek <> -1
                    Dim line As String = sr.ReadLine() ' Read one line.

                    If line.StartsWith("start") = True And line <> "" Then

                        ' take out the start, the "".
                        line = line.Substring(("start """" """).Length - 1)
                        ' Arguments follow the closing quote, space and "/" that makeBatch writes
                        ' before them, so a "/" in the path or in the arguments is kept.
                        Dim final As String() = line.Split({""" /"}, 2, StringSplitOptions.None)
                        If final.Count <> Nothing Then

                            'if there is a name then the basic rl functions are in limbo regardless.
                            Dim app As String = final(0).Trim.Trim(""""c)

                            Try
                                Dim arguements As String = final(1)
                                Dim time As New SMTWTFS
                                Dim tempP As New ATEA(app, True, arguements, time, True)

                                updateArray(tempP)
                            Catch
                                Dim time As New SMTWTFS
                                Dim tempP As New ATEA(app, True, "", time, True)

                                updateArray(tempP)
                            End Try

                        End If

                    End If

                    'loop this again.
                Loop

                'we are done here
                sr.Close()

            End If
        End If
        MemoryManagement.FlushMemory()
    End Sub

    ''' <summary>
    ''' Rewrites the logon batch in the user's Startup folder: an echo header, then an echo and a
    ''' start command for each startup entry, then EXIT.
    ''' </summary>
    Sub makeBatch()
        ' Items that have "On Startup" enabled are written to a batch file in the user's startup folder, so they are launched once the user logs on.

        Dim folderName As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        Dim fileName As String = My.Settings.batchFileName
        Dim file As System.IO.StreamWriter

        If folderName.EndsWith("\") = False Then
            folderName = folderName + "\"
        End If

        fileName = folderName + fileName

        'At this point the basics of the array have been built. We run through it and if any items are on startup we add them to a batch file to be executed.

        Try
            Del(fileName)
            file = IO.File.AppendText(fileName)

            file.WriteLine("@echo off")
            file.WriteLine("echo ""Welcome to the Rocket Launcher start-up batch file!""")
            file.WriteLine("echo ""---------------------------------------------------""")
            file.WriteLine("echo """"")

            For Each p As ATEA In Me
                If p._StartUp = True Then
                    If p._arguements <> "" Then
                        file.WriteLine("echo ""starting " & p._shortName & """")
                        ' The empty "" is the window title for start, so the quoted path is taken
                        ' as the program. The quote, space and "/" before the arguments are what
                        ' loadBatch splits on.
                        file.WriteLine("start """" """ + p._application + """ /" + p._arguements)
                    Else
                        file.WriteLine("echo ""starting " & p._shortName & """")
                        file.WriteLine("start """" """ + p._application + """")
                    End If
                End If
            Next


            file.WriteLine("EXIT")
            file.Close()

            ' Stores the written size so loadBatch accepts only this exact file.
            My.Settings.batchFileSize = CInt(My.Computer.FileSystem.GetFileInfo(fileName).Length)
            My.Settings.Save()
        Catch
            ' A batch that could not be written keeps the size of the last complete one.
        End Try

        GC.Collect()
        MemoryManagement.FlushMemory()
    End Sub

    ''' <summary>
    ''' Replaces the list with the file's entries, adds the startup entries from the batch, then
    ''' rewrites the batch. Timer1 stays stopped while this runs.
    ''' </summary>
    Sub Open(ByRef fileName As String)
        'opens the file to be managed by rocketLauncher.exe
        frmMain.Timer1.Stop()
        Dim theReader As IO.StreamReader = Nothing
        Try
            If IO.File.Exists(fileName) Then
                ''load rl file
                Me.Clear()
                Dim lineNumber As Integer
                ' opens reads and pushes each line to the update array function
                theReader = IO.File.OpenText(fileName)


                Dim result As Boolean

                Do While theReader.Peek <> -1 ' Checks to make sure that we aren't at the end of the file.

                    Dim line As String = theReader.ReadLine ' Reads one line.
                    lineNumber += 1 ' up the line count that is running so we know where exceptions occur.
                    If line <> "" Then

                        Dim item As String() = line.Split("|")

                        ' Empty lines show the message, while lines with any field count other
                        ' than 10 are skipped without one.
                        If item.Count = 10 Then

                            Dim tempTime As New SMTWTFS

                            Try
                                ' Each schedule field is "value,flag", with the flag parsed as
                                ' Boolean.
                                Dim sundaySplit As String() = item(1).Split(",")
                                Dim mondaySplit As String() = item(2).Split(",")
                                Dim tuesdaySplit As String() = item(3).Split(",")
                                Dim wednesdaySplit As String() = item(4).Split(",")
                                Dim thursdaySplit As String() = item(5).Split(",")
                                Dim fridaySplit As String() = item(6).Split(",")
                                Dim saturdaySplit As String() = item(7).Split(",")

                                Dim temp As New List(Of String)
                                With temp
                                    .Add(sundaySplit(0))
                                    .Add(mondaySplit(0))
                                    .Add(tuesdaySplit(0))
                                    .Add(wednesdaySplit(0))
                                    .Add(thursdaySplit(0))
                                    .Add(fridaySplit(0))
                                    .Add(saturdaySplit(0))

                                End With

                                ' Each pass overwrites result, so the following check depends on
                                ' saturdaySplit(0) alone. When that value ends in AM or PM,
                                ' tempTime stays the default SMTWTFS.
                                For Each s As String In temp
                                    If s.EndsWith("AM") = True Or s.EndsWith("PM") = True Then
                                        result = True
                                    Else
                                        result = False
                                    End If
                                Next

                                If result = False Then
                                    tempTime = New SMTWTFS(sundaySplit(0), mondaySplit(0), tuesdaySplit(0), wednesdaySplit(0), thursdaySplit(0), fridaySplit(0), saturdaySplit(0), CType(sundaySplit(1), Boolean), CType(mondaySplit(1), Boolean), CType(tuesdaySplit(1), Boolean), CType(wednesdaySplit(1), Boolean), CType(thursdaySplit(1), Boolean), CType(fridaySplit(1), Boolean), CType(saturdaySplit(1), Boolean))
                                End If

                            Catch

                                ' Reached when a field lacks its ",flag" part or a flag fails to
                                ' parse, so the whole fields are passed with every flag True. If
                                ' this also fails, tempTime stays the default.
                                Try
                                    tempTime = New SMTWTFS(item(1), item(2), item(3), item(4), item(5), item(6), item(7), True, True, True, True, True, True, True)
                                Catch
                                End Try

                            End Try


                            Dim enabled As Boolean
                            If item.Count = 8 Then
                                enabled = True
                            Else
                                enabled = CType(item(8), Boolean)
                            End If


                            Dim arguements As String
                            If item.Count < 9 Then
                                arguements = ""
                            Else
                                arguements = item(9)
                            End If


                            Try
                                ' Entries from this file are never startup entries. A record that
                                ' cannot be built or inserted is dropped without notice.
                                Dim temp As New ATEA(item(0), enabled, arguements, tempTime, False)
                                updateArray(temp)
                            Catch
                            End Try
                        End If
                    Else
                        MsgBox("The record in line" & lineNumber & "is incomplete. The values will not be added.", MsgBoxStyle.Information)
                    End If

                Loop

                theReader.Close()

            End If


        Catch
            'if it generates a file exception
            Try
                ' On any failure while reading, the reader is closed and an empty file is created
                ' at the path. If that fails too, the error is shown.
                If theReader IsNot Nothing Then theReader.Close()
                IO.File.Create(fileName).Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Handled file exception")
            End Try
        End Try
        loadBatch()
        makeBatch()
        frmMain.Timer1.Start()
        GC.Collect()
        MemoryManagement.FlushMemory()
    End Sub

#End Region

#Region "engine"


    ''' <summary>
    ''' Launches each enabled, non-startup entry whose todaysTime matches the current hour, minute
    ''' and second exactly. A second in which this does not run means a missed launch. Nothing runs
    ''' while frmMain._disabled is True.
    ''' </summary>
    Protected Friend Sub _engine()
        With Me
            If Not frmMain._disabled Then
                'only works if the disabled checkbox is not checked.
                Dim tR, tM As String

                tR = Hour(Now).ToString
                tM = Minute(Now).ToString
                Dim tS As String = Second(Now).ToString

                If tM < 10 Then
                    tM = "0" + tM
                End If

                If tS < 10 Then
                    tS = "0" + tS
                End If

                For Each p As ATEA In Me
                    If p._StartUp = False Then
                        If p._Enabled = True Then

                            If p._time.etodaysTime = True Then

                                ' todaysTime must hold three ":"-separated integers, hour first,
                                ' or the conversions below throw.
                                Dim time As String() = p._time.todaysTime.Split(":"c)

                                If CType(tR, Integer) = CType(time(0), Integer) Then
                                    If CType(tM, Integer) = CType(time(1), Integer) Then
                                        If CType(tS, Integer) = CType(time(2), Integer) Then
                                            ' execute the scheduled application.
                                            Try
                                                Process.Start(p._application, p._arguements)

                                            Catch
                                                ' A failed start is reported, and the loop goes on
                                                ' to the next entry.
                                                MsgBox("PROCESS FAILED TO START: " + ControlChars.NewLine + p._application, MsgBoxStyle.Critical, "ERROR")
                                                'catches an error that occurs when the file doesn't exist or is deleted/moved.
                                            End Try

                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' This runs for every entry, disabled and startup ones included, so the text
                    ' moves from today to tomorrow once the time passes.
                    p.updateShortName()
                Next
            End If
        End With
        MemoryManagement.FlushMemory()
    End Sub

#End Region

End Class
