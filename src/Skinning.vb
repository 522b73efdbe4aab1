' Recolours Windows Forms controls from the colour table of the Theme taken from frmMain when an
' instance is created. The skin method takes optional arrays grouped by control kind and applies
' red, green and blue components, looked up by fixed string keys, to each group in turn. It then
' colours the form itself and stores the theme's Transparent value in My.Settings. The form
' argument is typed Object and reached through late binding.
Option Explicit On

Public Class Skinning
    ''' <summary>
    ''' Captured once in the constructor; every colour lookup in skin reads this same Theme.
    ''' </summary>
    Private themeColors As Theme

    Sub New()
        themeColors = frmMain._GetSkinColours
    End Sub

    ''' <summary>
    ''' Every group is optional. Each loop sits in its own Try, so a group passed as Nothing makes
    ''' For Each throw and that group is skipped. The panel and panels groups share one loop, and
    ''' either may be Nothing. A bad colour key or a component outside 0-255
    ''' stops only the rest of its own group, leaving earlier controls in that group recoloured and
    ''' later ones unchanged.
    ''' </summary>
    Public Sub skin(Optional ByRef buttons() As Button = Nothing, Optional ByRef ToolStripMenuItems() As ToolStripMenuItem = Nothing, Optional ByRef Labels() As Label = Nothing, Optional ByRef Groupboxes() As GroupBox = Nothing, Optional ByRef listboxes() As ListBox = Nothing, Optional ByRef panel() As Panel = Nothing, Optional ByRef contextmenustrips() As ContextMenuStrip = Nothing, Optional ByRef Specials() As Label = Nothing, Optional ByRef rbuttons() As RadioButton = Nothing, Optional ByRef checkboxes() As CheckBox = Nothing, Optional ByRef textboxes() As TextBox = Nothing, Optional ByRef comboboxes() As ComboBox = Nothing, Optional ByRef panels() As Panel = Nothing, Optional ByRef form As Object = Nothing)
        ' A late-bound Opacity of 0 hides the form while its controls are recoloured; if form is
        ' Nothing or has no Opacity member, the error is swallowed and recolouring continues. This
        ' method leaves Opacity at 0.
        Try
            form.opacity = 0
        Catch
        End Try
        Try
            For Each i As Button In buttons
                With i
                    ' Each colour takes three separate lookups, one per component, passed to
                    ' Color.FromArgb(red, green, blue), which leaves alpha at 255.
                    .BackColor = Color.FromArgb(themeColors._colours("btnBRed"), themeColors._colours("btnBGre"), themeColors._colours("btnBBlu"))
                    .FlatAppearance.MouseOverBackColor = Color.FromArgb(themeColors._colours("btnMOBRed"), themeColors._colours("btnMOBGre"), themeColors._colours("btnMOBBlu"))
                    .FlatAppearance.MouseDownBackColor = Color.FromArgb(themeColors._colours("btnMDBRed"), themeColors._colours("btnMDBGre"), themeColors._colours("btnMDBBlu"))
                    ' The border reuses the mouse-over keys, so a button's border and hover
                    ' colours always match.
                    .FlatAppearance.BorderColor = Color.FromArgb(themeColors._colours("btnMOBRed"), themeColors._colours("btnMOBGre"), themeColors._colours("btnMOBBlu"))
                    .ForeColor = Color.FromArgb(themeColors._colours("btnFRed"), themeColors._colours("btnFGre"), themeColors._colours("btnFBlu"))
                End With
            Next
        Catch
        End Try
        Try
            ' Menu items, context menus, labels, group boxes and panels all share the lbl
            ' foreground and background keys.
            For Each i As ToolStripMenuItem In ToolStripMenuItems
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For Each i As ContextMenuStrip In contextmenustrips
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For Each i As Label In Labels
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                End With
            Next
        Catch
        End Try
        Try
            ' Specials differ from Labels only in their foreground, which comes from the
            ' lblSpecial keys; the background is still the label background.
            For Each i As Label In Specials
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblSpecialR"), themeColors._colours("lblSpecialG"), themeColors._colours("lblSpecialB"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                End With
            Next
        Catch
        End Try
        Try
            ' List boxes and text boxes take both colours from the lb keys.
            For Each i As ListBox In listboxes
                With i
                    .BackColor = Color.FromArgb(themeColors._colours("lbBRed"), themeColors._colours("lbBGre"), themeColors._colours("lbBBlu"))
                    .ForeColor = Color.FromArgb(themeColors._colours("lbFRed"), themeColors._colours("lbFGre"), themeColors._colours("lbFBlu"))
                End With
            Next
        Catch
        End Try
        Try
            For Each i As TextBox In textboxes
                With i
                    .BackColor = Color.FromArgb(themeColors._colours("lbBRed"), themeColors._colours("lbBGre"), themeColors._colours("lbBBlu"))
                    .ForeColor = Color.FromArgb(themeColors._colours("lbFRed"), themeColors._colours("lbFGre"), themeColors._colours("lbFBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try
        Try
            For Each i As GroupBox In Groupboxes
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try
        Try
            ' If swaps in an empty array for whichever group is Nothing, so Concat always gets two
            ' sequences; with two panels in panel and panels set to Nothing, the loop recolours
            ' just those two.
            For Each i As Panel In If(panel, New Panel() {}).Concat(If(panels, New Panel() {}))
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lblBRed"), themeColors._colours("lblBGre"), themeColors._colours("lblBBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try
        Try
            ' Radio buttons and check boxes receive only a foreground colour, so their backgrounds
            ' stay as they were.
            For Each i As RadioButton In rbuttons
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try
        Try
            For Each i As CheckBox In checkboxes
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try
        Try
            ' Combo boxes combine the label foreground with the list-box background.
            For Each i As ComboBox In comboboxes
                With i
                    .ForeColor = Color.FromArgb(themeColors._colours("lblFRed"), themeColors._colours("lblFGre"), themeColors._colours("lblFBlu"))
                    .BackColor = Color.FromArgb(themeColors._colours("lbBRed"), themeColors._colours("lbBGre"), themeColors._colours("lbBBlu"))
                    .Refresh()
                End With
            Next
        Catch
        End Try

        ' This step is outside any Try, so form must be a non-Nothing object exposing BackColor
        ' and ForeColor; otherwise the late-bound call throws to the caller after all the groups
        ' have already been recoloured.
        With form
            .BackColor = Color.FromArgb(themeColors._colours("frmBRed"), themeColors._colours("frmBGre"), themeColors._colours("frmBBlu"))
            .ForeColor = Color.FromArgb(themeColors._colours("frmFRed"), themeColors._colours("frmFGre"), themeColors._colours("frmFBlu"))
        End With
        ' CInt converts the theme's Transparent entry before storing it, and throws to the caller
        ' if that entry cannot be converted.
        My.Settings.transparent = CInt(themeColors._colours("Transparent"))
        Call FlushMemory()
    End Sub
End Class
