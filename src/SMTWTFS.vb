' Holds one time string and one enabled flag for each weekday, indexed 0 for Sunday through 6 for
' Saturday, the same numbering as DayOfWeek. Flags are kept as the text of a Boolean ("True" or
' "False") and turned back into Booleans with CBool when read that way, so every setter and
' constructor stores them through CStr. The today and tomorrow lookups take the day from the
' system clock at call time, while day, eday, setday and esetday take an explicit index. ToString
' and ToXML write out all fourteen fields, Sunday first.
Option Explicit On
Option Strict On
''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
'' A class for programmes with a day selector.
''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
Public Class SMTWTFS
    ''' <summary>
    ''' Time for each day, returned exactly as stored; no format is checked, and the parameterless
    ''' constructor fills each with "00:00:00".
    ''' </summary>
    Private sunday As String
    Private monday As String
    Private tuesday As String
    Private wednesday As String
    Private thursday As String
    Private friday As String
    Private saturday As String

    ''' <summary>
    ''' Enabled flags for the same days, held as Boolean text so ToString and ToXML can concatenate
    ''' them directly; CBool reads them back, and text CBool cannot parse would make those reads
    ''' throw InvalidCastException.
    ''' </summary>
    Private esunday As String
    Private emonday As String
    Private etuesday As String
    Private ewednesday As String
    Private ethursday As String
    Private efriday As String
    Private esaturday As String

    ''' <summary>
    ''' DayOfWeek runs from 0 (Sunday) to 6 (Saturday), so Case Else only ever catches 6; on a
    ''' Thursday the value is 4 and thursday is returned.
    ''' </summary>
    Public Function todaysTime() As String
        Select Case CInt(Today.DayOfWeek)
            Case 0
                Return sunday
            Case 1
                Return monday
            Case 2
                Return tuesday
            Case 3
                Return wednesday
            Case 4
                Return thursday
            Case 5
                Return friday
            Case Else
                Return saturday
        End Select
    End Function

    ''' <summary>
    ''' Uses the same day mapping as todaysTime but converts the stored flag text, so a stored
    ''' "False" comes back as False.
    ''' </summary>
    Public Function etodaysTime() As Boolean
        Select Case CInt(Today.DayOfWeek)
            Case 0
                Return CBool(esunday)
            Case 1
                Return CBool(emonday)
            Case 2
                Return CBool(etuesday)
            Case 3
                Return CBool(ewednesday)
            Case 4
                Return CBool(ethursday)
            Case 5
                Return CBool(efriday)
            Case Else
                Return CBool(esaturday)
        End Select
    End Function

    Public Function tomorrowsTime() As String
        ' Adds one to today's index and wraps Saturday's 7 back to 0, so on Saturday this returns
        ' sunday and on Monday it returns tuesday.
        Dim i As Integer = CInt(Today.DayOfWeek) + 1
        If i > 6 Then
            i = 0
        End If
        Select Case i
            Case 0
                Return sunday
            Case 1
                Return monday
            Case 2
                Return tuesday
            Case 3
                Return wednesday
            Case 4
                Return thursday
            Case 5
                Return friday
            Case Else
                Return saturday
        End Select
    End Function

    ''' <summary>
    ''' Uses the same wrap as tomorrowsTime but returns the raw flag text ("True" or "False") rather
    ''' than a Boolean as etodaysTime does, so callers must convert it themselves.
    ''' </summary>
    Public Function etomorrowsTime() As String
        Dim i As Integer = CInt(Today.DayOfWeek) + 1
        If i > 6 Then
            i = 0
        End If
        Select Case i
            Case 0
                Return esunday
            Case 1
                Return emonday
            Case 2
                Return etuesday
            Case 3
                Return ewednesday
            Case 4
                Return ethursday
            Case 5
                Return efriday
            Case Else
                Return esaturday
        End Select
    End Function

    ''' <summary>
    ''' Default property, so an instance can be indexed directly, as in obj(2) for Tuesday's time.
    ''' Any index other than 0 to 5, including negatives or 7 and above, falls through to the final
    ''' Else and yields Saturday's time instead of failing.
    ''' </summary>
    Default Public ReadOnly Property day(ByVal i As Integer) As String
        Get
            If i = 0 Then
                Return sunday
            ElseIf i = 1 Then
                Return monday
            ElseIf i = 2 Then
                Return tuesday
            ElseIf i = 3 Then
                Return wednesday
            ElseIf i = 4 Then
                Return thursday
            ElseIf i = 5 Then
                Return friday
            Else
                Return saturday
            End If
        End Get
    End Property

    ''' <summary>
    ''' Follows the same index rule as day, so eday(-1) or eday(9) both report Saturday's flag.
    ''' </summary>
    Public ReadOnly Property eday(ByVal i As Integer) As Boolean
        Get
            If i = 0 Then
                Return CBool(esunday)
            ElseIf i = 1 Then
                Return CBool(emonday)
            ElseIf i = 2 Then
                Return CBool(etuesday)
            ElseIf i = 3 Then
                Return CBool(ewednesday)
            ElseIf i = 4 Then
                Return CBool(ethursday)
            ElseIf i = 5 Then
                Return CBool(efriday)
            Else
                Return CBool(esaturday)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Writes only for indexes 0 to 6; any other index is ignored without error, unlike day, which
    ''' maps out-of-range reads to Saturday.
    ''' </summary>
    Public Sub setday(ByVal i As Integer, ByVal value As String)
        If i = 0 Then
            sunday = value
        ElseIf i = 1 Then
            monday = value
        ElseIf i = 2 Then
            tuesday = value
        ElseIf i = 3 Then
            wednesday = value
        ElseIf i = 4 Then
            thursday = value
        ElseIf i = 5 Then
            friday = value
        ElseIf i = 6 Then
            saturday = value
        End If
    End Sub

    ''' <summary>
    ''' Stores the Boolean as text, matching the form that ToString and ToXML write; out-of-range
    ''' indexes are ignored as in setday.
    ''' </summary>
    Public Sub esetday(ByVal i As Integer, ByVal value As Boolean)
        If i = 0 Then
            esunday = CStr(value)
        ElseIf i = 1 Then
            emonday = CStr(value)
        ElseIf i = 2 Then
            etuesday = CStr(value)
        ElseIf i = 3 Then
            ewednesday = CStr(value)
        ElseIf i = 4 Then
            ethursday = CStr(value)
        ElseIf i = 5 Then
            efriday = CStr(value)
        ElseIf i = 6 Then
            esaturday = CStr(value)
        End If
    End Sub

    ''' <summary>
    ''' Builds a space-separated list in Sunday-to-Saturday order, each entry followed by a space;
    ''' Sunday and Wednesday enabled give "Sun Wed ", and no enabled days give an empty string.
    ''' </summary>
    Public Function what_days_are_enabled() As String
        Dim result As String = ""
        If CBool(esunday) Then
            result += "Sun "
        End If
        If CBool(emonday) Then
            result += "Mon "
        End If
        If CBool(etuesday) Then
            result += "Tue "
        End If
        If CBool(ewednesday) Then
            result += "Wed "
        End If
        If CBool(ethursday) Then
            result += "Thu "
        End If
        If CBool(efriday) Then
            result += "Fri "
        End If
        If CBool(esaturday) Then
            result += "Sat "
        End If

        Return result
    End Function

    ''' <summary>
    ''' Times and flags are taken by position, Sunday first, and the flags are stored as Boolean
    ''' text.
    ''' </summary>
    Public Sub New(ByVal sun As String, ByVal mon As String, ByVal tue As String, ByVal wed As String, ByVal thu As String, ByVal fri As String, ByVal sat As String, ByVal esun As Boolean, ByVal emon As Boolean, ByVal etue As Boolean, ByVal ewed As Boolean, ByVal ethu As Boolean, ByVal efri As Boolean, ByVal esat As Boolean)
        sunday = sun
        monday = mon
        tuesday = tue
        wednesday = wed
        thursday = thu
        friday = fri
        saturday = sat

        esunday = CStr(esun)
        emonday = CStr(emon)
        etuesday = CStr(etue)
        ewednesday = CStr(ewed)
        ethursday = CStr(ethu)
        efriday = CStr(efri)
        esaturday = CStr(esat)
    End Sub

    ''' <summary>
    ''' Both lists are read at indexes 0 to 6, so each needs at least seven items or an
    ''' ArgumentOutOfRangeException is thrown; items past the seventh are ignored.
    ''' </summary>
    Public Sub New(ByVal Times As List(Of String), ByVal enabled As List(Of Boolean))
        sunday = Times(0)
        monday = Times(1)
        tuesday = Times(2)
        wednesday = Times(3)
        thursday = Times(4)
        friday = Times(5)
        saturday = Times(6)

        esunday = CStr(enabled(0))
        emonday = CStr(enabled(1))
        etuesday = CStr(enabled(2))
        ewednesday = CStr(enabled(3))
        ethursday = CStr(enabled(4))
        efriday = CStr(enabled(5))
        esaturday = CStr(enabled(6))
    End Sub

    ''' <summary>
    ''' Defaults every day to enabled with a time of "00:00:00".
    ''' </summary>
    Public Sub New()
        sunday = "00:00:00"
        monday = "00:00:00"
        tuesday = "00:00:00"
        wednesday = "00:00:00"
        thursday = "00:00:00"
        friday = "00:00:00"
        saturday = "00:00:00"

        esunday = CStr(True)
        emonday = CStr(True)
        etuesday = CStr(True)
        ewednesday = CStr(True)
        ethursday = CStr(True)
        efriday = CStr(True)
        esaturday = CStr(True)
    End Sub

    ''' <summary>
    ''' The seven "time,flag" fields that ATEAList.SaveToFile writes and Open reads, Sunday first and
    ''' separated by "|".
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Values are joined as stored with no escaping, so the layout depends on times containing
        ' neither "," nor "|"; a default instance gives "00:00:00,True|00:00:00,True|..." across
        ' all seven days.
        Return sunday & "," & esunday & "|" & monday & "," & emonday & "|" & tuesday & "," & etuesday & "|" & wednesday & "," & ewednesday & "|" & thursday & "," & ethursday & "|" & friday & "," & efriday & "|" & saturday & "," & esaturday
    End Function

    ''' <summary>
    ''' Produces a StartTimes element fragment rather than a full document, indented two tabs so it
    ''' can nest inside an outer element. Each day gets a Time element and an Enabled element whose
    ''' value sits alone on its own line at four tabs, so a reader must trim the surrounding
    ''' whitespace. Values are not escaped.
    ''' </summary>
    Public Function ToXML() As String
        Return _
            vbTab & vbTab & "<StartTimes>" & vbNewLine & vbTab & vbTab & vbTab & "<sundayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & sunday & vbNewLine & vbTab & vbTab & vbTab & "</sundayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<sundayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & esunday & vbNewLine & vbTab & vbTab & vbTab & "</sundayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<mondayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & monday & vbNewLine & vbTab & vbTab & vbTab & "</mondayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<mondayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & emonday & vbNewLine & vbTab & vbTab & vbTab & "</mondayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<tuesdayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & tuesday & vbNewLine & vbTab & vbTab & vbTab & "</tuesdayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<tuesdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & etuesday & vbNewLine & vbTab & vbTab & vbTab & "</tuesdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<wednesdayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & wednesday & vbNewLine & vbTab & vbTab & vbTab & "</wednesdayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<wednesdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & ewednesday & vbNewLine & vbTab & vbTab & vbTab & "</wednesdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<thursdayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & thursday & vbNewLine & vbTab & vbTab & vbTab & "</thursdayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<thursdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & ethursday & vbNewLine & vbTab & vbTab & vbTab & "</thursdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<fridayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & friday & vbNewLine & vbTab & vbTab & vbTab & "</fridayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<fridayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & efriday & vbNewLine & vbTab & vbTab & vbTab & "</fridayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & "<saturdayTime>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & saturday & vbNewLine & vbTab & vbTab & vbTab & "</saturdayTime>" & vbNewLine & vbTab & vbTab & vbTab & "<saturdayEnabled>" & vbNewLine & vbTab & vbTab & vbTab & vbTab & esaturday & vbNewLine & vbTab & vbTab & vbTab & "</saturdayEnabled>" & vbNewLine & vbTab & vbTab & "</StartTimes>"
    End Function
End Class
