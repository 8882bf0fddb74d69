Imports System.Linq

Public Class H5PAnzStTests
    ''' <summary>
    ''' haus is an index into the start window's house list, where 0 is Gartenweg 1 of kind E and 1
    ''' is Mietweg 2 of kind M.
    ''' </summary>
    Private Shared Function Oeffnen(haus As Integer) As H5PAnzSt
        Dim s = StartMitHaeusern()
        s.ListViewObjNr.Items(haus).Selected = True
        s.MnuStAnz.PerformClick()
        Return Global.HAUS6Test.My.MyProject.Forms.H5PAnzSt
    End Function

    <Fact>
    Public Sub OwnersShortAreListedAndPrinted()
        Run(Sub()
                Dim f = Oeffnen(0)
                f.RadioAnzStEigentuemerKurz.Checked = True
                ' Collects column 3, the names, from every row.
                Dim namen = f.ListViewAnzeige.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text).ToList()
                ' Current owners only, each with name 1, name 2 and a blank line.
                Assert.Equal(6, namen.Count)
                Assert.Contains("Anna Alt", namen)
                Assert.DoesNotContain("Carl Fort", namen)
                ' Vorschau must report 1 for this print document.
                Assert.Equal(1, H5PTermigOTests.Vorschau(f.PrintDocument1))
                f.Close()
            End Sub)
    End Sub

    ' With no house selected in the start window, the display opens with the houses listed and
    ' none chosen, and a report shows nothing.
    <Fact>
    Public Sub OpensWithNoHouseSelected()
        Run(Sub()
                Dim s = StartMitHaeusern()
                ' Clearing the start window's selection before the menu click is what leaves the
                ' form without a chosen house.
                s.ListViewObjNr.SelectedItems.Clear()
                s.MnuStAnz.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAnzSt
                Assert.Equal(2, f.ListViewObjNr.Items.Count)
                Assert.Equal(0, f.ListViewObjNr.SelectedItems.Count)
                f.RadioAnzStEigentuemerKurz.Checked = True
                ' Without a house, the report fills no rows.
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AttendanceListTakesChosenShareAndIsRefreshed()
        Run(Sub()
                Dim f = Oeffnen(0)
                f.RadioAnzStAnwesenheitLang.Checked = True
                Assert.True(f.ButtonAnzStEigentuemerAnzNeu.Visible)
                ' Column 6 is titled with the house's first share name, MEA; TrimEnd strips the
                ' sort arrows and spaces from the header.
                Assert.Equal("MEA", f.ListViewAnzeige.Columns(6).Text.TrimEnd(HPfeilSortAuf, HPfeilSortAb, " "c))
                f.RadioAnzStEigentuemerGA2.Checked = True
                f.TxtAnzStAnwesenheitOrtDatum.Text = "Musterstadt, 01.03.2099"
                f.ButtonAnzStEigentuemerAnzNeu.PerformClick()
                ' Choosing the second share and refreshing retitles the column Wfl, the second
                ' short name that Haus wrote.
                Assert.Equal("Wfl", f.ListViewAnzeige.Columns(6).Text.TrimEnd(HPfeilSortAuf, HPfeilSortAb, " "c))
                ' Only at least one page is required for this list.
                Assert.True(H5PTermigOTests.Vorschau(f.PrintDocument1) >= 1)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub OwnerReportsRefuseRentedHouse()
        Run(Sub()
                Dim f = Oeffnen(1)
                f.RadioAnzStEigentuemerKurz.Checked = True
                ' House 2 is of kind M, so the owner report is refused with a message and lists
                ' nothing.
                Assert.Contains(Messages, Function(m) m.EndsWith("gilt nur für Eigentumswohnungen!"))
                Assert.Equal(0, f.ListViewAnzeige.Items.Count)
                f.Close()
            End Sub)
    End Sub

    ' Tenant lists of a rented house (current tenants only, or all with the ended ones), its
    ' vacant flats, and the list of all houses.
    <Fact>
    Public Sub TenantVacancyAndAllHouseReports()
        Run(Sub()
                Dim f = Oeffnen(1)
                ' spalte returns column n of every row, trimmed.
                Dim spalte = Function(n As Integer) f.ListViewAnzeige.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(n).Text)).ToList()
                f.RadioAnzStMieterAkt.Checked = True
                Assert.Contains("Dora Dach", spalte(3))
                ' Emil Ende's flat ended on 31.12.2020, so he appears only under all tenants.
                Assert.DoesNotContain("Emil Ende", spalte(3))
                f.RadioAnzStMieterAlle.Checked = True
                Assert.Contains("Emil Ende", spalte(3))
                f.RadioAnzStLeerstand.Checked = True
                ' Only flat 2/3 is written vacant, which gives one row whose column 1 is the
                ' house's street.
                Assert.Equal(1, f.ListViewAnzeige.Items.Count)
                Assert.Equal("Mietweg 2", spalte(1)(0))
                f.RadioAnzStAlleObj.Checked = True
                ' The all-houses list names both houses, with Gartenweg 1 first.
                Assert.Equal({"Gartenweg 1", "Mietweg 2"}, spalte(2))
                Assert.Equal(1, H5PTermigOTests.Vorschau(f.PrintDocument1))
                f.Close()
            End Sub)
    End Sub

    ' A condominium shows the owner and attendance choices, a rental house the tenant choices,
    ' in the same column; the choices shown lie apart, so each can be clicked.
    <Fact>
    Public Sub ChoicesShownFitHouseKind()
        Run(Sub()
                Dim f = Oeffnen(0)
                ' gezeigt lists the visible radio buttons in GroupBox1; getrennt is true when no
                ' two distinct buttons overlap.
                Dim gezeigt = Function() f.GroupBox1.Controls.OfType(Of RadioButton).Where(Function(r) r.Visible).ToList()
                Dim getrennt = Function(l As List(Of RadioButton)) l.All(Function(a) l.All(Function(b) a Is b OrElse Not a.Bounds.IntersectsWith(b.Bounds)))
                Assert.True(getrennt(gezeigt()))
                Assert.Contains(f.RadioAnzStEigentuemerLang, gezeigt())
                Assert.Contains(f.RadioAnzStAnwesenheitKurz, gezeigt())
                Assert.DoesNotContain(f.RadioAnzStMieterAlle, gezeigt())
                ' Marking the rental house in the form's own list switches which choices are
                ' visible.
                f.ListViewObjNr.Items(1).Selected = True
                Assert.True(getrennt(gezeigt()))
                Assert.Contains(f.RadioAnzStMieterBetr, gezeigt())
                Assert.DoesNotContain(f.RadioAnzStEigentuemerKurz, gezeigt())
                f.RadioAnzStMieterStaMieten.Checked = True
                ' The second title line begins with the text of the chosen radio button.
                Assert.StartsWith(f.RadioAnzStMieterStaMieten.Text, f.LblAnzStUeb2.Text)
                f.Close()
            End Sub)
    End Sub
End Class
