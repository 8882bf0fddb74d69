' Business plan, planned amounts: H5PWPla3 splits an account's planned amount by hand onto the
' flats; H5PWPla5 then shows each flat's share and prints its plan.
Public Class H5PWPla3Tests

    ' The tenants' house of H5PAbr4Tests with a heating account (15) split by hand (kind 27),
    ' its planned amount 1000 kept in the account record; opens H5PWPla3 as the menu does.
    Private Shared Function OeffneWPla3(Optional em As String = "M") As H5PWPla3
        H5PAbr4Tests.StartMitHaus(em)
        HVKtoSatzNr = 15
        H5PALLG2.SubVKto6Open() : H5PALLG2.SubVKto6GetH()
        HVKtoSKZ = "KTO61" : HVKtoKurz = "Heizung" : HVKtoVer = 27 : HVKtoE1M2 = 2 : HVKtoWPla = 1000
        H5PALLG2.SubVKto6PutH() : FileClose()
        Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Dispose()
        s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Show()
        s.ListViewObjNr.Items(0).Selected = True
        Application.DoEvents()
        s.MnuAbrWPla.PerformClick()
        Global.HAUS6Test.My.MyProject.Forms.H5PWPla1.ButtonWPla1Vor.PerformClick()
        Global.HAUS6Test.My.MyProject.Forms.H5PWPla2.ButtonWPla2Vor.PerformClick()
        Dim w3 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla3
        w3.ListViewVKtoNr.Items(0).Selected = True
        Application.DoEvents()
        w3.ListViewEhtNr.Items(0).Selected = True
        Application.DoEvents()
        Return w3
    End Function

    <Fact>
    Public Sub PlanbetragJeWohnungWirdGespeichertUndGedruckt()
        Run(Sub()
                Dim w3 = OeffneWPla3()
                Assert.Equal("Heizung", Trim(w3.ListViewVKtoNr.Items(0).SubItems(2).Text))
                w3.TxtWPla3NeuerAnteil.Text = "400"
                w3.ButtonWPla3Sp.PerformClick()
                Assert.Equal("400,00", Trim(w3.ListViewEhtNr.Items(0).SubItems(5).Text))
                Assert.Contains("600,00", w3.LblWPla3Rest.Text)
                ' the share stands in the flat's record
                HEhtSatzNr = 1
                H5PALLG2.SubEht6Open() : H5PALLG2.SubEht6GetH() : FileClose()
                Assert.Equal(400D, HEhtManAWPla15)

                ' an unsaved edit and Cancel at the save prompt keep this step open and the next one closed
                GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w3, {New KeyPressEventArgs("1"c)})
                Answers.Enqueue(MsgBoxResult.Cancel)
                w3.ButtonWPla3Vor.PerformClick()
                Assert.True(w3.Visible)
                Assert.False(Application.OpenForms.OfType(Of H5PWPla5)().Any())
                Answers.Enqueue(MsgBoxResult.No)
                w3.ButtonWPla3Vor.PerformClick()
                Assert.False(w3.Visible)
                Dim w5 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla5
                w5.ListViewEhtNr.Items(0).Selected = True
                Application.DoEvents()
                Dim heizung = w5.ListViewWPla.Items.Cast(Of ListViewItem).First(Function(it) Trim(it.Text) = "Heizung")
                Assert.Equal("400,00", Trim(heizung.SubItems(6).Text))
                Dim doc = w5.PrintDocumentWPla
                doc.PrintController = New Drawing.Printing.PreviewPrintController()
                doc.Print()
                Assert.Equal(1, SZ)
                Assert.DoesNotContain(Messages, Function(m) m.Contains("Fehler in der Routine"))
            End Sub)
    End Sub

    <Fact>
    Public Sub NichtNumerischerPlanbetragWirdAbgewiesen()
        Run(Sub()
                Dim w3 = OeffneWPla3()
                w3.TxtWPla3NeuerAnteil.Text = "abc"
                w3.ButtonWPla3Sp.PerformClick()
                Assert.Contains("neuer Anteil EUR prüfen !", Messages)
                Assert.Equal("0,00", Trim(w3.ListViewEhtNr.Items(0).SubItems(5).Text))
            End Sub)
    End Sub

    ' Owners' plan: a reserve amount that is not a number stops the step before the flats' plans.
    <Fact>
    Public Sub NichtNumerischeRuecklageHaeltDenEigentuemerplanAn()
        Run(Sub()
                OeffneWPla3("E").ButtonWPla3Vor.PerformClick()
                Dim w4 = Global.HAUS6Test.My.MyProject.Forms.H5PWPla4
                w4.TxtWPla4R2Betr.Text = "abc"
                w4.ButtonWPla4Vor.PerformClick()
                Assert.Contains(w4.LblWPla4R2Name.Text & " prüfen !", Messages)
                Assert.False(Application.OpenForms.OfType(Of H5PWPla5)().Any())
            End Sub)
    End Sub
End Class
