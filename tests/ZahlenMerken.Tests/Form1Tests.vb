''' <summary>
''' These xUnit facts drive the real form through its controls. StartRound sets the grid size and
''' viewing time, then clicks Start, which returns only after the viewing time. Timers started
''' before that call therefore tick during it and can capture the numbered tiles while they are
''' shown. Tiles takes a fresh snapshot each time it is called, so calling it after a click reveals
''' replaced or removed buttons.
''' </summary>
Public Class Form1Tests

    ' Plays one round on the real form, shown, as the player starts it: Start returns after the
    ' viewing time, with the blank tiles waiting for the clicks.
    Private Shared Function StartRound(ByVal zeilen As Integer, ByVal spalten As Integer) As ZahlenMerken.Form1
        Dim form As New ZahlenMerken.Form1
        form.Show()
        form.nudZeilen.Value = zeilen
        form.nudSpalten.Value = spalten
        ' A viewing-time value of 1 keeps the blocking Start call short for every fact that uses
        ' StartRound.
        form.nudTime.Value = 1
        form.btnStart.PerformClick()
        Return form
    End Function

    Private Shared Function Tiles(ByVal form As ZahlenMerken.Form1) As List(Of Button)
        ' Only Button children count, so the error label added at the end of a round is never
        ' returned as a tile.
        Return form.GroupBox1.Controls.OfType(Of Button)().ToList()
    End Function

    <Fact>
    Public Sub StartedProgramKeepsRunning()
        ' The executable is looked up beside the test assembly, so the built program must be
        ' copied into the test output folder.
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZahlenMerken.exe")
        Using program As Process = Process.Start("mono", """" & exe & """")
            ' WaitForExit returns False when the process is still running after 5000 ms, and Kill
            ' then stops it before the Using block disposes the handle.
            Assert.False(program.WaitForExit(5000), "the program ended at its start")
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub RoundShowsNumbersThenBlankTilesHoldingThem()
        Dim shown As New Dictionary(Of Rectangle, String)
        Dim numbered As New HashSet(Of Button)
        ' During the viewing time the timer notes the number that each tile shows.
        Using watcher As New Timer With {.Interval = 200}
            AddHandler watcher.Tick, Sub()
                                         ' The non-empty Text filter skips blank tiles. Bounds is
                                         ' the key because the numbered buttons are later disposed
                                         ' and replaced by blank ones at the same positions.
                                         For Each b As Button In Application.OpenForms.OfType(Of ZahlenMerken.Form1)().SelectMany(AddressOf Tiles).Where(Function(t) t.Text <> "")
                                             shown(b.Bounds) = b.Text
                                             numbered.Add(b)
                                         Next
                                     End Sub
            watcher.Start()
            Using form As ZahlenMerken.Form1 = StartRound(2, 3)
                watcher.Stop()
                Dim buttons As List(Of Button) = Tiles(form)
                Assert.Equal(6, buttons.Count)
                ' A 2×3 grid gives 3 distinct Left values for the columns and 2 distinct Top
                ' values for the rows.
                Assert.Equal(3, buttons.Select(Function(b) b.Left).Distinct().Count())
                Assert.Equal(2, buttons.Select(Function(b) b.Top).Distinct().Count())
                Assert.Equal({"1", "2", "3", "4", "5", "6"}, shown.Values.OrderBy(Function(t) t))
                Assert.All(numbered, Sub(b) Assert.True(b.IsDisposed))
                Assert.All(buttons, Sub(b)
                                        Assert.Equal("", b.Text)
                                        ' Each blank tile's Tag must hold the number that was
                                        ' shown at the same Bounds during the viewing time.
                                        Assert.Equal(shown(b.Bounds), CStr(b.Tag))
                                    End Sub)
                Assert.Equal("Die richtige Zahlenreihenfolge bitte nacheinander anklicken", form.ToolStripStatusLabel1.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RightClickHidesTileAndWrongClickEndsRound()
        Using form As ZahlenMerken.Form1 = StartRound(2, 2)
            Dim buttons As List(Of Button) = Tiles(form)
            Dim first As Button = buttons.Single(Function(b) CStr(b.Tag) = "1")
            first.PerformClick()
            Assert.False(first.Visible)
            Assert.Equal("richtig", form.ToolStripStatusLabel1.Text)

            ' Clicking the tile tagged "3" right after "1" skips "2", so this is the wrong click
            ' that ends the round.
            buttons.First(Function(b) CStr(b.Tag) = "3").PerformClick()
            Assert.Empty(Tiles(form))
            Assert.All(buttons, Sub(b) Assert.True(b.IsDisposed))
            Assert.Equal("Fehler!", form.GroupBox1.Controls.OfType(Of Label)().Single().Text)
            Assert.Equal("Fehler!", form.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InfoShowsVersionBox()
        Using form As New ZahlenMerken.Form1, closer As New Timer With {.Interval = 300}
            form.Show()
            Dim text As String = Nothing
            ' Mono's message box is a form of its own; the timer reads its text and closes it.
            AddHandler closer.Tick, Sub()
                                        ' ToList copies the open forms first, because closing a
                                        ' box while enumerating OpenForms would change the
                                        ' collection.
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' The click blocks while the modal box is open, and it returns only after the timer
            ' has closed that box.
            form.ToolStripSplitButton1.PerformButtonClick()
            closer.Stop()
            Assert.Contains("Zahlen merken", text)
            Assert.Contains("Version 1.0", text)
            Assert.Contains("Copyright © by Jonas Beispiel", text)
        End Using
    End Sub
End Class
