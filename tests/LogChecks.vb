''' <summary>
''' Checks of what the stopwatch, countdown and older windows each do in code of their own, alike:
''' pausing, and the log's Delete Selected, Ctrl+A and Rename.
''' </summary>
Friend Module LogChecks

    ''' <summary>Pauses, sees the time stand still, resumes, and sees it go on from there, forward
    ''' (direction 1) or back (-1), without the time paused.</summary>
    Sub PausesAndGoesOn(time As Func(Of TimeSpan), pause As Action, [resume] As Action, direction As Integer)
        pause()
        Dim paused = time()
        Pump(1000)
        Assert.Equal(paused, time())
        [resume]()
        Pump(300)
        Dim gone = TimeSpan.FromTicks(direction * (time() - paused).Ticks)
        Assert.InRange(gone, TimeSpan.FromSeconds(0.1), TimeSpan.FromSeconds(0.8))
    End Sub

    ''' <summary>Deletes the selected entries by the button, the Delete key and the menu, then
    ''' selects all by Ctrl+A, which disables Start at Selected.</summary>
    Sub DeletesSelectedAndSelectsAll(list As ListBox, delete As Button, deleteItem As ToolStripMenuItem, startAtSelected As Button)
        list.Items.AddRange({"Log 1 | 00:00:01.0", "Log 2 | 00:00:02.0", "Log 3 | 00:00:03.0", "Log 4 | 00:00:04.0"})
        list.SetSelected(0, True)
        delete.PerformClick()
        list.SetSelected(0, True)
        Raise(list, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        list.SetSelected(0, True)
        deleteItem.PerformClick()
        Assert.Equal({"Log 4 | 00:00:04.0"}, list.Items.Cast(Of String))
        list.Items.Add("Log 5 | 00:00:05.0")
        Raise(list, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A))
        Assert.Equal(2, list.SelectedItems.Count)
        Assert.False(startAtSelected.Enabled)
    End Sub

    ''' <summary>Renames "Log 1 | 00:00:05.0" through the dialog that the menu opens, typing Lap and
    ''' leaving by OK, Enter, Cancel and Escape in turn; Cancel and Escape leave the entry. With
    ''' nothing selected the menu opens no dialog.</summary>
    Sub RenamesByOkOrEnterAndCancelOrEscapeLeaveIt(list As ListBox, rename As ToolStripMenuItem, dialog As Func(Of Form))
        rename.PerformClick()
        Assert.False(dialog().Visible)
        list.Items.Add("Log 1 | 00:00:05.0")
        Dim seen As New List(Of String)
        For Each way In {"Cancel", "Escape", "OK", "Enter"}
            list.SetSelected(0, True)
            rename.PerformClick()
            Dim form = Opened(dialog())
            Dim name = form.Controls("TextBox1")
            seen.Add(name.Text)
            name.Text = "Lap"
            Select Case way
                Case "OK" : CType(form.Controls("KryptonButton1"), Button).PerformClick()
                Case "Cancel" : CType(form.Controls("KryptonButton2"), Button).PerformClick()
                Case Else : Raise(name, "OnKeyDown", New KeyEventArgs(If(way = "Enter", Keys.Enter, Keys.Escape)))
            End Select
            Assert.True(form.IsDisposed)
            seen.Add(list.Items.Cast(Of String).Single())
        Next
        Assert.Equal({"Log 1", "Log 1 | 00:00:05.0", "Log 1", "Log 1 | 00:00:05.0", "Log 1", "Lap | 00:00:05.0", "Lap", "Lap | 00:00:05.0"}, seen)
    End Sub
End Module
