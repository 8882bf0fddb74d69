''' <summary>
''' Runs a backup of all houses to a chosen drive with the H5PSich1 form, then restores it with
''' H5PSich2. Before the restore, one house is overwritten, so reading that house back afterwards
''' shows the backed-up data returned. Message box answers come from the Answers queue, and shown
''' texts are collected in Messages.
''' </summary>
Public Class SicherungTests
    Private Shared Function Forms() As Global.HAUS6Test.My.MyProject.MyForms
        Return Global.HAUS6Test.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Selects only the drive whose second column matches name and deselects every other item.
    ''' </summary>
    Private Shared Sub PickDrive(list As ListView, name As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.SubItems(1).Text = name)
        Next
    End Sub

    <Fact>
    Public Sub BackupOfAllHousesLandsOnThePickedDriveAndRestoresFromThere()
        Run(Sub()
                Dim s = Start()
                NewHouse(1, "M", "Ringstraße 5", 150, 2)
                NewHouse(2, "E", "Lindenweg 7", 90, 1)
                SubHaus6StartListViewObjNrFuellen()
                s.MnuSichSich1.PerformClick()
                Dim sich1 = Forms.H5PSich1
                PickDrive(sich1.ListViewSichLw, "/")
                Dim target = sich1.LblSich1SichObj2.Text
                ' The target folder is built from the picked drive and the data path without its
                ' first character.
                Assert.StartsWith("/" & Mid(Haus6DatenLw, 2) & "HAUS6Sicherung\Haus6Sich-", target)
                ' Queued answer for the confirmation the backup start asks for.
                Answers.Enqueue(MsgBoxResult.Yes)
                sich1.MnuSich1StartAlleObj.PerformClick()
                Assert.Contains("Sicherung aller Häuser einschl. Buchungen beendet !", Messages)
                Assert.True(File.Exists(target & "H6D001.OBT"))
                Assert.True(File.Exists(target & "H6D002.OBT"))
                sich1.Close()

                ' Changes the street of house 1 so that only a restore can bring back "Ringstraße
                ' 5".
                NewHouse(1, "M", "geändert", 150, 2)
                s.MnuSichSich2.PerformClick()
                Dim sich2 = Forms.H5PSich2
                PickDrive(sich2.ListViewSichLw, "/")
                ' The single backup made above must be the only folder listed, and it holds both
                ' houses.
                Assert.Equal(1, sich2.ListViewSichDir.Items.Count)
                sich2.ListViewSichDir.Items(0).Selected = True
                Assert.Equal(2, sich2.ListViewSichObjNr.Items.Count)
                Answers.Enqueue(MsgBoxResult.Yes)
                sich2.MnuSich2StartAlleObj.PerformClick()
                H6ObjNr = 1
                SubObj6Open()
                SubObj6GetH()
                CloseFiles()
                Assert.Equal("Ringstraße 5", Trim(HObjStr))
            End Sub)
    End Sub
End Class
