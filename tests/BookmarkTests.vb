''' <summary>
''' Saving bookmarks from the results, the bookmarks screen, and keeping them across a restart.
''' </summary>
<Collection("program")>
Public Class BookmarkTests
    <Fact>
    Sub SavingABookmarkKeepsItsNoteRefusesADuplicateAndAShortNote()
        ' collBookmarks is shared program state, so it is emptied first to keep the counts exact.
        collBookmarks.Clear()
        Dim f3 As Form3 = SearchSubject("عمل")
        UI.Answers.Enqueue("قرار مهم عن العمل")
        UI.Run(Sub() f3.btnSaveBookmark.PerformClick())
        ' The expected entry is the queued note, then separat, then jocrypt of the decision's file
        ' name, here 1004.idr.
        Assert.Equal({"قرار مهم عن العمل" & separat & jocrypt("1004.idr")}, collBookmarks.Cast(Of String)())
        ' Saving the same decision again adds nothing; the last message shown is the already-saved
        ' notice.
        UI.Run(Sub() f3.btnSaveBookmark.PerformClick())
        Assert.StartsWith("هذا الحكم محفوظ سابقا", UI.Seen.Last())
        ' After btnIncrement the note "!! a1" is refused, so collBookmarks still holds one entry.
        UI.Answers.Enqueue("!! a1")
        UI.Run(Sub()
                   f3.btnIncrement.PerformClick()
                   f3.btnSaveBookmark.PerformClick()
               End Sub)
        Assert.Equal(1, collBookmarks.Count)
    End Sub

    <Fact>
    Sub BookmarksScreenOpensFiltersRenamesAndDeletes()
        collBookmarks.Clear()
        collBookmarks.Add("ملاحظة أولى" & separat & jocrypt("1001.idr"))
        collBookmarks.Add("ملاحظة ثانية" & separat & jocrypt("1010.idr"))
        UI.Run(Sub()
                   Program.Enabled = True
                   Program.Show()
                   Program.cmdBookmarks.PerformClick()
               End Sub)
        Dim screen As Form3 = Newest(Of Form3)()
        UI.Run(Sub()
                   Assert.True(screen.btnDelBookmark.Visible)
                   Assert.False(screen.btnSaveBookmark.Visible)
                   Assert.Equal({"ملاحظة أولى", "ملاحظة ثانية"}, screen.lbxBookmarks.Items.Cast(Of String)())
                   ' The label ends with collBookmarks.Count, which OpenBookmarks appends: 2 here,
                   ' 1 after the deletion below.
                   Assert.EndsWith("2", screen.lblElementsRecherche.Text)
                   screen.lbxBookmarks.SelectedIndex = 0
                   Assert.Contains("فسخ عقد الإيجار", screen.rtbxFullTextArret.Text)
                   screen.tbxRechinBookmarks.Text = "ثانية"
                   screen.BtnRechInBookmarks.PerformClick()
                   Assert.Equal({"ملاحظة ثانية"}, screen.lbxBookmarks.Items.Cast(Of String)())
                   ' After this rename click both bookmarks are listed again, the filter no longer
                   ' applied.
                   screen.btnChangeTitle.PerformClick()
                   Assert.Equal(2, screen.lbxBookmarks.Items.Count)
                   screen.lbxBookmarks.SelectedIndex = 0
               End Sub)
        UI.Answers.Enqueue("عنوان جديد")
        UI.Run(Sub() screen.btnChangeTitle.PerformClick())
        ' Only the note before separat changes; the coded decision name is kept.
        Assert.Equal("عنوان جديد" & separat & jocrypt("1001.idr"), collBookmarks(0))
        UI.Run(Sub()
                   ' Selection is cleared first so that only the second entry is deleted.
                   screen.lbxBookmarks.ClearSelected()
                   screen.lbxBookmarks.SelectedIndex = 1
                   screen.btnDelBookmark.PerformClick()
                   Assert.Equal({"عنوان جديد"}, screen.lbxBookmarks.Items.Cast(Of String)())
                   Assert.EndsWith("1", screen.lblElementsRecherche.Text)
               End Sub)
        Assert.Equal(1, collBookmarks.Count)
    End Sub

    <Fact>
    Sub BookmarksWrittenAtTheEndAreReadBackAtTheNextStart()
        Dim bookmark As String = "قرار-محفوظ" & separat & jocrypt("1002.idr")
        Dim saved As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "/Fennotra/BookmarksAM.txt"
        ' The first run reads no bookmark, keeps this one and ends through ByeBye, which writes it
        ' encrypted to the desktop and copies it under C:/Windows.
        Assert.DoesNotContain(bookmark, RunChild(Nothing, "bookmarks", bookmark))
        Assert.True(File.Exists("C:/Windows/BuBkmrksIdr.txt"))
        ' The saved file does not hold the decision number in plain text.
        Assert.DoesNotContain("1002", File.ReadAllText(saved))
        ' The second run reads it back, then ends with none, so ByeBye deletes both files and a
        ' third run reads nothing.
        Assert.Contains(bookmark, RunChild(Nothing, "bookmarks"))
        Assert.False(File.Exists(saved) Or File.Exists("C:/Windows/BuBkmrksIdr.txt"))
        Assert.DoesNotContain(bookmark, RunChild(Nothing, "bookmarks"))
    End Sub
End Class
