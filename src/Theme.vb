''' <summary>
''' Holds a skin's colour values as one Integer per key in a dictionary, where each colour is stored
''' as separate red, green and blue entries. The constructor fills the dictionary from values saved
''' in My.Settings. OpenSettings later overwrites those entries from a skin text file and records
''' that file's path in My.Settings. Callers read the same live dictionary through _colours, so they
''' see whatever OpenSettings has loaded.
''' </summary>
Public Class Theme

#Region "Objects"

    Private lblBRed As Integer = My.Settings.lblBRedColor
    Private lblBGre As Integer = My.Settings.lblBGreColor
    Private lblBBlu As Integer = My.Settings.lblBBluColor
    Private lblFRed As Integer = My.Settings.lblFRedColor
    Private lblFGre As Integer = My.Settings.lblFGreColor
    Private lblFBlu As Integer = My.Settings.lblFBluColor
    Private lbBRed As Integer = My.Settings.lbBRedColor
    Private lbBGre As Integer = My.Settings.lbBGreColor
    Private lbBBlu As Integer = My.Settings.lbBBluColor
    Private lbFRed As Integer = My.Settings.lbFRedColor
    Private lbFGre As Integer = My.Settings.lbFGreColor
    Private lbFBlu As Integer = My.Settings.lbFBluColor
    Private frmBRed As Integer = My.Settings.frmBRedColor
    Private frmBGre As Integer = My.Settings.frmBGreColor
    Private frmBBlu As Integer = My.Settings.frmBBluColor
    Private frmFRed As Integer = My.Settings.frmFRedColor
    Private frmFGre As Integer = My.Settings.frmFGreColor
    Private frmFBlu As Integer = My.Settings.frmFBluColor
    Private btnBRed As Integer = My.Settings.btnBRedColor
    Private btnBGre As Integer = My.Settings.btnBGreColor
    Private btnBBlu As Integer = My.Settings.btnBBluColor
    Private btnMOBRed As Integer = My.Settings.btnMOBRed
    Private btnMOBGre As Integer = My.Settings.btnMOBGre
    Private btnMOBBlu As Integer = My.Settings.btnMOBBlu
    Private btnMDBRed As Integer = My.Settings.btnMDBRed
    Private btnMDBGre As Integer = My.Settings.btnMDBGre
    Private btnMDBBlu As Integer = My.Settings.btnMDBBlu
    Private btnFRed As Integer = My.Settings.btnFRedColor
    Private btnFGre As Integer = My.Settings.btnFGreColor
    Private btnFBlu As Integer = My.Settings.btnFBluColor
    Private lblSpecialR As Integer = My.Settings.lblSpecialR
    Private lblSpecialG As Integer = My.Settings.lblSpecialG
    Private lblSpecialB As Integer = My.Settings.lblSpecialB
    Private transparent As Integer = My.Settings.transparent
    ''' <summary>
    ''' Keyed by the names added in the constructor; OpenSettings replaces values in place and never
    ''' adds or removes keys.
    ''' </summary>
    Private colors As Dictionary(Of String, Integer)

#End Region

#Region "Properties"

    ''' <summary>
    ''' Returns the dictionary instance itself rather than a copy, so callers share and can change
    ''' the same entries.
    ''' </summary>
    Public ReadOnly Property _colours() As Dictionary(Of String, Integer)
        Get
            Return colors
        End Get
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

        colors = New Dictionary(Of String, Integer)
        colors.Clear()

        ' OpenSettings matches skin-file lines to keys by their position in Keys, not by name, so
        ' the order of these Add calls defines what each line of a skin file sets.
        With colors
            .Add("lblBRed", lblBRed)
            .Add("lblBGre", lblBGre)
            .Add("lblBBlu", lblBBlu)

            .Add("lblFRed", lblFRed)
            .Add("lblFGre", lblFGre)
            .Add("lblFBlu", lblFBlu)

            .Add("lbBRed", lbBRed)
            .Add("lbBGre", lbBGre)
            .Add("lbBBlu", lbBBlu)

            .Add("lbFRed", lbFRed)
            .Add("lbFGre", lbFGre)
            .Add("lbFBlu", lbFBlu)

            .Add("frmBRed", frmBRed)
            .Add("frmBGre", frmBGre)
            .Add("frmBBlu", frmBBlu)

            .Add("frmFRed", frmFRed)
            .Add("frmFGre", frmFGre)
            .Add("frmFBlu", frmFBlu)

            .Add("btnBRed", btnBRed)
            .Add("btnBGre", btnBGre)
            .Add("btnBBlu", btnBBlu)

            .Add("btnFRed", btnFRed)
            .Add("btnFGre", btnFGre)
            .Add("btnFBlu", btnFBlu)

            .Add("btnMOBRed", btnMOBRed)
            .Add("btnMOBGre", btnMOBGre)
            .Add("btnMOBBlu", btnMOBBlu)

            .Add("btnMDBRed", btnMDBRed)
            .Add("btnMDBGre", btnMDBGre)
            .Add("btnMDBBlu", btnMDBBlu)

            .Add("lblSpecialR", lblSpecialR)
            .Add("lblSpecialG", lblSpecialG)
            .Add("lblSpecialB", lblSpecialB)

            ' This key is capitalised, unlike its field, so lookups must use "Transparent".
            .Add("Transparent", transparent)

        End With

        FlushMemory()

    End Sub

#End Region

#Region "Subs"

    Protected Friend Sub OpenSettings(ByRef fileName As String)

        'Remember the skin file (save its path to .settings so it can be remembered)
        My.Settings.SkinPath = fileName
        ' The path is saved before the file is checked, so a missing file is still remembered as
        ' the skin path.
        My.Settings.Save()

        'Open the file and read the lines
        Try
            ' If the file does not exist, the dictionary keeps its current values and no message
            ' is shown.
            If System.IO.File.Exists(fileName) Then
                ' Counts accepted lines and doubles as the index into keys.
                Dim x As Integer = 0
                Dim keys() As String = colors.Keys.ToArray
                Dim objReader As System.IO.StreamReader = System.IO.File.OpenText(fileName)
                Dim line As String = ""
                While objReader.Peek <> -1
                    line = objReader.ReadLine()
                    ' Empty lines and lines beginning with ">" or a space are comments and do not
                    ' advance x.
                    If line <> "" And (Not line.StartsWith(">")) And (Not line.StartsWith(" ")) Then
                        Dim lst() As String = line.Split("|"c)
                        ' A line without exactly one "|" still advances x, so it uses up a key and
                        ' leaves that entry unchanged.
                        If lst.Count = 2 And x < keys.Count Then
                            Try
                                ' Only the text after "|" is used. For example, "anything|200" as
                                ' the third counted line sets the third key to 200.
                                colors(keys(x)) = CInt(lst(1))
                            Catch ex As Exception
                                ' x is the zero-based count of accepted lines, not the file line
                                ' number, and the entry keeps its old value.
                                MsgBox("Line: " & x & " has incorrect values!", MsgBoxStyle.Critical, "ERROR!")
                            End Try
                            x += 1
                        Else
                            x += 1
                        End If
                    End If
                End While
                objReader.Close()
            End If
        Catch ex As Exception 'Error while opening the file....
            ' Covers errors from opening or reading the file. Entries already assigned before the
            ' error keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Handled file exception")
        End Try

        Finalize()

        'Free some mem...
        FlushMemory()
    End Sub

#End Region

End Class
