' Lays out the controls on the form's fourth tab page, where remarks and optional dates are
' entered. Two header labels are stacked at the top. Below them are sixteen rows, each a text box
' with a date picker to its right. Every row is placed from the row before it, so positions must
' be set top-down in this order. Any exception shows an error message, closes open files and ends
' the program.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets only position, size, colour and format of controls that already exist. It assumes they
    ''' were created and added to the tab elsewhere, and it touches no values the user has entered.
    ''' </summary>
    Private Sub SubObj1Tab4Aufbau()
        'legt die Steuerelemente im Tab 4 an .

140:
        Try

            'tab4 Bemerkungen
            LblObj1Tab4Ueb1.Left = 0 : LblObj1Tab4Ueb1.Top = 0 : LblObj1Tab4Ueb1.Height = H5PKonst.HH24
            ' The header width comes from TabPage0, not from this tab, and is reduced by HW18. The
            ' second label copies this width, so both headers always match.
            LblObj1Tab4Ueb1.Width = TabPage0.Width - H5PKonst.HW18
            ' Colours are read from two labels on the Haus6Start form. Those labels must already
            ' have their colours when this runs, or the headers take whatever colours they hold at
            ' that moment.
            LblObj1Tab4Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor : LblObj1Tab4Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObj1Tab4Ueb1.Text = "Hier können Sie Bemerkungen eintragen, Termine wahlweise."

            ' Each control's Top is the previous control's Top plus its Height, so the second
            ' header sits directly below the first with no gap. The first row then starts at
            ' 2*HH24 + HH9.
            LblObj1Tab4Ueb2.Left = 0 : LblObj1Tab4Ueb2.Top = LblObj1Tab4Ueb1.Top + LblObj1Tab4Ueb1.Height : LblObj1Tab4Ueb2.Height = H5PKonst.HH24
            LblObj1Tab4Ueb2.Width = LblObj1Tab4Ueb1.Width
            LblObj1Tab4Ueb2.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor : LblObj1Tab4Ueb2.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            ' The text is built from the current captions of the two menu entries. It therefore
            ' matches them only if they are captioned before this routine runs; later caption
            ' changes are not reflected here.
            LblObj1Tab4Ueb2.Text = "Die Terminliste finden Sie im Menü >" & MnuSt.Text & " / " & MnuStTermigO.Text & "<"

            ' The first row is the anchor for all the others. Rows 2 to 16 copy its Left, Height
            ' and Width, so changing HH21 or HW480 here resizes every row.
            TxtObj1Tab4Bem01.Left = 0 : TxtObj1Tab4Bem01.Top = LblObj1Tab4Ueb2.Top + LblObj1Tab4Ueb2.Height + H5PKonst.HH9
            TxtObj1Tab4Bem01.Height = H5PKonst.HH21 : TxtObj1Tab4Bem01.Width = H5PKonst.HW480
            ' The date picker starts exactly where the text box ends, at Left = 0 + HW480. It
            ' shares the text box's Top and Height, so the two read as one line.
            DTPObj1Tab4Termi01.Left = TxtObj1Tab4Bem01.Left + TxtObj1Tab4Bem01.Width : DTPObj1Tab4Termi01.Top = TxtObj1Tab4Bem01.Top
            DTPObj1Tab4Termi01.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi01.Width = H5PKonst.HW140
            ' ShowCheckBox lets the user leave the date unset, and the picker's Checked property
            ' tells whether a date was chosen. The dd.MM.yyyy pattern only takes effect when the
            ' picker's Format is Custom.
            DTPObj1Tab4Termi01.ShowCheckBox = True : DTPObj1Tab4Termi01.CustomFormat = "dd.MM.yyyy"

            ' The row pattern from here on is the same for every row. Row k's Top is the Top of
            ' row k-1 plus HH21. For example, row 3 sits at row 1's Top + 2*HH21, and row 16 at
            ' row 1's Top + 15*HH21.
            TxtObj1Tab4Bem02.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem02.Top = TxtObj1Tab4Bem01.Top + TxtObj1Tab4Bem01.Height
            TxtObj1Tab4Bem02.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem02.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi02.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi02.Top = TxtObj1Tab4Bem02.Top
            DTPObj1Tab4Termi02.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi02.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi02.ShowCheckBox = True : DTPObj1Tab4Termi02.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem03.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem03.Top = TxtObj1Tab4Bem02.Top + TxtObj1Tab4Bem02.Height
            TxtObj1Tab4Bem03.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem03.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi03.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi03.Top = TxtObj1Tab4Bem03.Top
            DTPObj1Tab4Termi03.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi03.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi03.ShowCheckBox = True : DTPObj1Tab4Termi03.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem04.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem04.Top = TxtObj1Tab4Bem03.Top + TxtObj1Tab4Bem03.Height
            TxtObj1Tab4Bem04.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem04.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi04.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi04.Top = TxtObj1Tab4Bem04.Top
            DTPObj1Tab4Termi04.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi04.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi04.ShowCheckBox = True : DTPObj1Tab4Termi04.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem05.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem05.Top = TxtObj1Tab4Bem04.Top + TxtObj1Tab4Bem04.Height
            TxtObj1Tab4Bem05.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem05.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi05.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi05.Top = TxtObj1Tab4Bem05.Top
            DTPObj1Tab4Termi05.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi05.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi05.ShowCheckBox = True : DTPObj1Tab4Termi05.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem06.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem06.Top = TxtObj1Tab4Bem05.Top + TxtObj1Tab4Bem05.Height
            TxtObj1Tab4Bem06.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem06.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi06.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi06.Top = TxtObj1Tab4Bem06.Top
            DTPObj1Tab4Termi06.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi06.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi06.ShowCheckBox = True : DTPObj1Tab4Termi06.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem07.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem07.Top = TxtObj1Tab4Bem06.Top + TxtObj1Tab4Bem06.Height
            TxtObj1Tab4Bem07.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem07.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi07.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi07.Top = TxtObj1Tab4Bem07.Top
            DTPObj1Tab4Termi07.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi07.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi07.ShowCheckBox = True : DTPObj1Tab4Termi07.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem08.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem08.Top = TxtObj1Tab4Bem07.Top + TxtObj1Tab4Bem07.Height
            TxtObj1Tab4Bem08.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem08.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi08.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi08.Top = TxtObj1Tab4Bem08.Top
            DTPObj1Tab4Termi08.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi08.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi08.ShowCheckBox = True : DTPObj1Tab4Termi08.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem09.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem09.Top = TxtObj1Tab4Bem08.Top + TxtObj1Tab4Bem08.Height
            TxtObj1Tab4Bem09.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem09.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi09.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi09.Top = TxtObj1Tab4Bem09.Top
            DTPObj1Tab4Termi09.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi09.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi09.ShowCheckBox = True : DTPObj1Tab4Termi09.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem10.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem10.Top = TxtObj1Tab4Bem09.Top + TxtObj1Tab4Bem09.Height
            TxtObj1Tab4Bem10.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem10.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi10.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi10.Top = TxtObj1Tab4Bem10.Top
            DTPObj1Tab4Termi10.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi10.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi10.ShowCheckBox = True : DTPObj1Tab4Termi10.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem11.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem11.Top = TxtObj1Tab4Bem10.Top + TxtObj1Tab4Bem10.Height
            TxtObj1Tab4Bem11.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem11.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi11.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi11.Top = TxtObj1Tab4Bem11.Top
            DTPObj1Tab4Termi11.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi11.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi11.ShowCheckBox = True : DTPObj1Tab4Termi11.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem12.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem12.Top = TxtObj1Tab4Bem11.Top + TxtObj1Tab4Bem11.Height
            TxtObj1Tab4Bem12.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem12.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi12.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi12.Top = TxtObj1Tab4Bem12.Top
            DTPObj1Tab4Termi12.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi12.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi12.ShowCheckBox = True : DTPObj1Tab4Termi12.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem13.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem13.Top = TxtObj1Tab4Bem12.Top + TxtObj1Tab4Bem12.Height
            TxtObj1Tab4Bem13.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem13.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi13.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi13.Top = TxtObj1Tab4Bem13.Top
            ' This row takes its height from its own text box rather than from the first one. The
            ' value is the same, because that text box was just given the first row's height.
            DTPObj1Tab4Termi13.Height = TxtObj1Tab4Bem13.Height : DTPObj1Tab4Termi13.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi13.ShowCheckBox = True : DTPObj1Tab4Termi13.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem14.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem14.Top = TxtObj1Tab4Bem13.Top + TxtObj1Tab4Bem13.Height
            TxtObj1Tab4Bem14.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem14.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi14.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi14.Top = TxtObj1Tab4Bem14.Top
            DTPObj1Tab4Termi14.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi14.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi14.ShowCheckBox = True : DTPObj1Tab4Termi14.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem15.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem15.Top = TxtObj1Tab4Bem14.Top + TxtObj1Tab4Bem14.Height
            TxtObj1Tab4Bem15.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem15.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi15.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi15.Top = TxtObj1Tab4Bem15.Top
            DTPObj1Tab4Termi15.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi15.Width = DTPObj1Tab4Termi01.Width
            DTPObj1Tab4Termi15.ShowCheckBox = True : DTPObj1Tab4Termi15.CustomFormat = "dd.MM.yyyy"

            TxtObj1Tab4Bem16.Left = TxtObj1Tab4Bem01.Left : TxtObj1Tab4Bem16.Top = TxtObj1Tab4Bem15.Top + TxtObj1Tab4Bem15.Height
            TxtObj1Tab4Bem16.Height = TxtObj1Tab4Bem01.Height : TxtObj1Tab4Bem16.Width = TxtObj1Tab4Bem01.Width
            DTPObj1Tab4Termi16.Left = DTPObj1Tab4Termi01.Left : DTPObj1Tab4Termi16.Top = TxtObj1Tab4Bem16.Top
            DTPObj1Tab4Termi16.Height = TxtObj1Tab4Bem01.Height : DTPObj1Tab4Termi16.Width = DTPObj1Tab4Termi01.Width
            ' The last row ends at row 1's Top + 16*HH21. This is the height the tab needs to show
            ' all rows without scrolling.
            DTPObj1Tab4Termi16.ShowCheckBox = True : DTPObj1Tab4Termi16.CustomFormat = "dd.MM.yyyy"


        Catch ex As Exception
            ' The message holds the form's runtime Name and the Erl value. It is stored in a
            ' shared field that the error routine on the next line reads, so it must be assigned
            ' before that call.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObj1Tab4Aufbau !" & vbCrLf & _
                        "Fehlerzeile = " & CStr(Err().Erl)

            ' Shows the error using the text stored above. Execution only continues after it
            ' returns, so the program ends after the user has seen the message.
            H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen. End then stops
            ' the whole application at once, so a layout failure on this tab cannot be recovered
            ' from.
            FileClose()
            End
        End Try
    End Sub

End Class
