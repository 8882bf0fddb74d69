Imports System.Linq
Imports HAUS6Test.H5PALLG2

' Houses and flats written with the program's own record routines, as its forms write them,
' then the start window opened again on the same data folder so that it lists them.
Friend Module AnwTestDaten
    ''' <summary>
    ''' Writes house 1 of kind E and house 2 of kind M, with three flats each, then reopens the
    ''' start window on them. Flats 1/3 and 2/2 carry an end date of 31.12.2020, and flat 2/3 is
    ''' written as vacant, so reports can tell current flats from former ones and occupied flats
    ''' from empty ones.
    ''' </summary>
    Public Function StartMitHaeusern() As Haus6Start
        Start()
        Haus(1, "E", "Gartenweg 1", "31.01.2099", "Heizungswartung")
        Wohnung(1, 1, "E", "Anna Alt", "", "15.03.2099", "GA1")
        Wohnung(1, 2, "E", "Bernd Berg", "", "", "")
        Wohnung(1, 3, "E", "Carl Fort", "31.12.2020", "", "")
        Haus(2, "M", "Mietweg 2", "", "")
        Wohnung(2, 1, "M", "Dora Dach", "", "", "")
        Wohnung(2, 2, "M", "Emil Ende", "31.12.2020", "", "")
        Wohnung(2, 3, "M", "Leer", "", "", "", True)
        ' Clears the set-up's messages so that each test sees only the messages its own steps
        ' raise.
        Messages.Clear()
        Return Reopen()
    End Function

    Private Sub Haus(nr As Short, em As String, str As String, termi As String, bem As String)
        ' H6ObjNr chooses the house the record routines act on, so it is set before the form
        ' routine and the put.
        H6ObjNr = nr
        SubObj6Form()
        HObjEM = em : HObjStr = str : HObjPLZ = "12345" : HObjOrt = "Musterstadt"
        HObjlNKAbr = "31.12.2025" : HObjTermi01 = termi : HObjBem01 = bem
        HObjGA1Kurz = "MEA" : HObjGA2Kurz = "Wfl"
        SubObj6Open() : SubObj6PutH() : CloseFiles()
        ' The house list takes a house only with its account file of 99 records of 500 bytes.
        HVKtoSatzNr = 99
        SubVKto6Open() : SubVKto6PutH() : CloseFiles()
    End Sub

    Private Sub Wohnung(obj As Short, nr As Short, em As String, name As String, vEnd As String, termi As String, bem As String, Optional leer As Boolean = False)
        H6ObjNr = obj
        SubEht6Form()
        HEhtSKZ = "EHT61" : HEhtNr1 = nr : HEhtNr2 = 0 : HEhtEM = em
        HEhtName1 = name : HEhtName2 = "z. Hd. " & name : HEhtStr = "Hausweg " & nr : HEhtPLZ = "54321" : HEhtOrt = "Wohnort"
        ' Each flat gets the alpha code A plus its number; flat 2, for example, gets A2.
        HEhtAlphaCode = "A" & nr : HEhtLage = "EG" : HEhtVBeg = "01.01.2020" : HEhtVEnd = vEnd : HEhtLeerJN = leer : HEhtTermi1 = termi : HEhtBem1 = bem
        ' The first share grows with the flat number (flat 3 gets 300), while the second share is
        ' 50 for every flat.
        HEhtGA1 = 100 * nr : HEhtGA2 = 50
        ' The record number equals the flat number, so flat n is stored in record n.
        HEhtSatzNr = nr
        SubEht6Open() : SubEht6PutH() : CloseFiles()
    End Sub
End Module

Public Class H5PAnwTests
    <Fact>
    Public Sub ManagerIsEnteredSavedAndHandedBackToStart()
        Run(Sub()
                Dim s = Start()
                s.MnuStAnw.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAnw
                ' The form opens on manager 1.
                Assert.Equal("1", Trim(f.TxtAnwNr.Text))
                f.MnuAnwErf.PerformClick()
                ' Beginning a new entry unlocks the number field.
                Assert.True(f.TxtAnwNr.Enabled)
                f.TxtAnwNr.Text = "7"
                f.TxtAnwName1.Text = "Sieben Verwaltung"
                f.TxtAnwOrt.Text = "Siebenstadt"
                f.ButtonAnwSp.PerformClick()
                Assert.Equal("Hausverwaltung gespeichert !", f.LblAnwSpEnde.Text)
                H6AnwNr = 7
                ' The record is read straight from the file rather than from the form, which
                ' proves the save wrote it.
                SubAnw6Open() : SubAnw6GetH() : CloseFiles()
                Assert.Equal("Sieben Verwaltung", Trim(HAnwName1))
                ' Changed: the first manager is picked in the list, its town changed and saved.
                f.ListViewAnwNr.Items.Cast(Of ListViewItem).First(Function(i) Trim(i.SubItems(1).Text) = "1").Selected = True
                Assert.Equal("1", Trim(f.TxtAnwNr.Text))
                f.TxtAnwOrt.Text = "Neustadt"
                f.ButtonAnwSp.PerformClick()
                H6AnwNr = 1
                SubAnw6Open() : SubAnw6GetH() : CloseFiles()
                Assert.Equal("Neustadt", Trim(HAnwOrt))
                ' Closing hands back to the start window, whose list then holds manager 1 and the
                ' new manager 7.
                f.MnuAnwEnde.PerformClick()
                Assert.Equal(2, s.ListViewAnwNr.Items.Count)
                Assert.Contains(s.ListViewAnwNr.Items.Cast(Of ListViewItem), Function(i) i.SubItems(2).Text.StartsWith("Sieben Verwaltung"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EditTypedWithUmlautIsOfferedForSavingOnClosing()
        Run(Sub()
                Dim s = Start()
                s.MnuStAnw.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAnw
                f.TxtAnwOrt.Text = "Köln"
                ' Setting Text raises no key event, so the protected OnKeyPress is called through
                ' reflection with an ö, as a keystroke on the form would do.
                GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyPressEventArgs("ö"c)})
                ' Closing asks whether to save; the queued Yes saves, and manager 1's record read
                ' back then holds Köln.
                Answers.Enqueue(MsgBoxResult.Yes)
                f.Close()
                Assert.Contains("Soll der Bildschirm noch gespeichert werden ?", Messages)
                H6AnwNr = 1
                SubAnw6Open() : SubAnw6GetH() : CloseFiles()
                Assert.Equal("Köln", Trim(HAnwOrt))
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongManagerNumbersAreRefused()
        Run(Sub()
                Dim s = Start()
                s.MnuStAnw.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAnw
                f.MnuAnwErf.PerformClick()
                ' Four bad numbers are tried in turn: a letter, an empty field, 100, and 1, which
                ' already exists.
                For Each nr In {"x", "", "100", "1"}
                    f.TxtAnwNr.Text = nr
                    f.ButtonAnwSp.PerformClick()
                Next
                ' Exactly two refusals end in "ist falsch !"; the range refusal and the duplicate
                ' refusal each have their own message.
                Assert.Equal(2, Messages.Where(Function(m) m.EndsWith("ist falsch !")).Count())
                Assert.Contains("Hausverwaltung-Nr. nur von 1 bis 9 !", Messages)
                Assert.Contains(Messages, Function(m) m.Contains("Hausverwaltung-Nr. 1 bereits vorhanden"))
                ' The refused number 100 left no file behind.
                Assert.False(File.Exists(Haus6DatenLw & "H6DANW.100"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteWithoutMarkedManagerRemovesNone()
        Run(Sub()
                Dim s = Start()
                s.MnuStAnw.PerformClick()
                Dim f = Global.HAUS6Test.My.MyProject.Forms.H5PAnw
                f.MnuAnwErf.PerformClick()
                f.TxtAnwNr.Text = "7"
                f.TxtAnwName1.Text = "Sieben Verwaltung"
                f.ButtonAnwSp.PerformClick()
                ' a new entry is begun, which unmarks the list, and then delete is chosen
                f.MnuAnwErf.PerformClick()
                f.MnuAnwLoe.PerformClick()
                Assert.DoesNotContain(Messages, Function(m) m.EndsWith("ist gelöscht !"))
                ' Manager 7's file still exists, and the start window lists both managers.
                Assert.True(File.Exists(Haus6DatenLw & "H6DANW.007"))
                f.MnuAnwEnde.PerformClick()
                Assert.Equal(2, s.ListViewAnwNr.Items.Count)
            End Sub)
    End Sub

End Class
