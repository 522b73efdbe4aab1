''' <summary>
''' Holds one scheduled launch (an application path, its arguments, a weekly SMTWTFS schedule, an
''' enabled flag and a start-up flag) and builds a lower-case display label in shortName. The
''' constructor and the _application setter reset shortName and rebuild it through updateShortName,
''' which reads the schedule's today and tomorrow times and flags. The other setters leave the label
''' unchanged, so a caller must call updateShortName after changing them.
''' </summary>
Public Class ATEA
#Region "properties"
    Private shortName, application, arguements As String
    Private time As SMTWTFS
    Private Enabled, startup As Boolean

    ReadOnly Property _shortName() As String
        Get
            Return shortName
        End Get
    End Property

    Property _application() As String
        Get
            Return application
        End Get

        Set(ByVal value As String)
            application = value
            ' The placeholder stays only if updateShortName fails before it assigns the name.
            shortName = "temp"
            updateShortName()
            GC.Collect()
        End Set
    End Property

    Property _arguements() As String
        Get
            Return arguements
        End Get
        Set(ByVal value As String)
            arguements = value
        End Set
    End Property

    Property _time() As SMTWTFS
        Get
            Return time
        End Get
        Set(ByVal value As SMTWTFS)
            time = value
        End Set
    End Property

    Property _Enabled() As Boolean
        Get
            Return Enabled
        End Get
        Set(ByVal value As Boolean)
            Enabled = value
        End Set
    End Property

    Property _StartUp() As Boolean
        Get
            Return startup
        End Get
        Set(ByVal value As Boolean)
            startup = value
        End Set
    End Property
#End Region

#Region "sub"
    Sub New(ByVal app As String, ByVal En As Boolean, ByVal arg As String, ByVal t As SMTWTFS, ByVal runAtStartUP As Boolean)
        application = app
        arguements = arg
        Enabled = En
        time = t
        shortName = "temp"
        startup = runAtStartUP
        updateShortName()
        GC.Collect()
    End Sub

    Sub updateShortName()
        Try
            With Me
                Dim splt As String() = .application.Split("\")
                Dim ending As String

                ' A path ending in "\" leaves an empty last piece, so the whole path is used, e.g.
                ' "C:\Apps\" gives "c:\apps\".
                If splt(splt.Count - 1) = "" Then
                    ending = .application
                Else
                    ending = splt(splt.Count - 1)
                End If

                ' The length is taken from the last piece, not from ending, so a
                ' trailing-backslash path is never cut. A 28-character file name keeps its first
                ' 19 characters plus "...".
                If splt(splt.Count - 1).Length > 20 Then
                    shortName = ending.Substring(0, 19).ToLower + "..."
                Else
                    shortName = ending.ToLower
                End If

                If arguements <> "" Then

                    ' Arguments of 8 or more characters show their first 5 plus "...". Arguments
                    ' of up to 7 show in full.
                    If arguements.Length > 7 Then
                        shortName = shortName + " : " + arguements.Substring(0, 5) + "..."
                    Else
                        shortName = shortName + " : " + arguements
                    End If

                End If

                ' A start-up item ignores the schedule, enabled flag included.
                If startup = True Then
                    shortName = shortName + " @ Start up"
                Else

                    ' Compares time of day only. A scheduled time equal to or earlier than now
                    ' falls to the tomorrow branch.
                    If CDate(time.todaysTime) > CDate(Hour(Now) & ":" & Minute(Now) & ":" & Second(Now)) Then

                        If time.etodaysTime = False Then
                            shortName = shortName + ", will NOT launch today. **"
                        Else
                            If Enabled = True Then
                                shortName = shortName + " @ " + CStr(CDate(time.todaysTime)) + " today."
                            Else
                                shortName = shortName + " is disabled! ***"
                            End If
                        End If


                    Else
                        If CBool(time.etomorrowsTime) = False Then
                            shortName = shortName + " will not launch tomorrow. **"
                        Else
                            If Enabled = True Then
                                shortName = shortName + " @ " + CStr(CDate(time.tomorrowsTime)) + " tomorrow."
                            Else
                                shortName = shortName + " is disabled! ***"
                            End If
                        End If

                    End If
                End If

            End With

        Catch ex As Exception
            MsgBox("There has been an error in the updateShortName function. Please visit support-desk.example to report this problem.", MsgBoxStyle.Critical, "ERROR")
            ' The timer stays stopped until something starts it again; ATEAList.Open does this.
            frmMain.Timer1.Stop()
        End Try
        GC.Collect()
    End Sub
#End Region

End Class
