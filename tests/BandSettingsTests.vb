''' <summary>
''' Check, through the real forms, that band settings pass between the registry, the main window and
''' the settings dialog. Each test gets a private registry key that is wiped before and after. It
''' reopens the default Form1 pointed at that key and drives the modal dialog from a timer that
''' fires inside the dialog's message loop.
''' </summary>
Public Class BandSettingsTests
    Implements IDisposable

    ' The tests keep their settings under their own key, not the program's.
    Private Const TestKey As String = "Software\garlenor-program\N-VFO-test"

    Public Sub New()
        ' Passing False lets the delete succeed quietly when no key exists yet.
        Registry.CurrentUser.DeleteSubKeyTree(TestKey, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.bradavex.My.MyProject.Forms.Form1 = Nothing
        Registry.CurrentUser.DeleteSubKeyTree(TestKey, False)
    End Sub

    ' Starts the main window again, as the program does at its start.
    Private Function StartForm1() As Form1
        ' Clearing the default instance makes the next access build a new Form1. reg_name must be
        ' set before Show, because Load reads the registry on Show.
        Global.bradavex.My.MyProject.Forms.Form1 = Nothing
        Dim f = Global.bradavex.My.MyProject.Forms.Form1
        f.reg_name = "N-VFO-test"
        f.Show()
        Return f
    End Function

    ' Clicks バンド設定 and runs act on the modal dialog once it is up.
    Private Sub WithDialog(f As Form1, act As Action(Of Form2))
        Dim err As Exception = Nothing
        ' A WinForms timer ticks on the UI thread, so it still runs while ShowDialog blocks
        ' PerformClick below.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of Form2)().SingleOrDefault()
                               If d Is Nothing OrElse Not d.Visible Then Return
                               ' Stopping before act runs it once, even if act itself pumps
                               ' messages.
                               t.Stop()
                               Try
                                   act(d)
                               Catch ex As Exception
                                   err = ex
                                   ' Closing the dialog lets ShowDialog return, so the failure is
                                   ' rethrown afterwards instead of hanging the test.
                                   d.Close()
                               End Try
                           End Sub
        t.Start()
        f.Button1.PerformClick()
        t.Dispose()
        If err IsNot Nothing Then Throw err
    End Sub

    <Fact>
    Public Sub Start_ShowsBand0OfSavedSettings()
        Dim f = StartForm1()
        Assert.Equal("  0 Hz", f.Label1.Text)
        f.setumei(0) = "40m"
        f.base_f(0) = 7100000
        f.offset_f(0) = 455000
        f.teibai(0) = 2
        f.gyaku(0) = True
        ' reg_write saves the values just placed in Form1's arrays under the test key.
        Using d As New Form2
            d.reg_write()
        End Using

        f = StartForm1()
        ' 7,100,000 × 2 + 455,000 = 14,655,000, read back from the registry by the new Form1.
        Assert.Equal("40m  14,655,000 Hz", f.Label1.Text)
        Assert.Equal(7100000, f.base_f(0))
        Assert.True(f.gyaku(0))
    End Sub

    <Fact>
    Public Sub Set_SavesRowsAndChoosesBandOfCurrentRow()
        Dim f = StartForm1()
        f.setumei(3) = "20m"
        f.base_f(3) = 14000000
        f.teibai(3) = 1
        WithDialog(f, Sub(d)
                          Dim g = d.DataGridView1
                          Assert.Equal(20, g.RowCount)
                          Assert.Equal("20m", g.Rows(3).Cells(0).Value)
                          Assert.Equal(14000000.0, g.Rows(3).Cells(1).Value)
                          g.Rows(3).Cells(4).Value = "1000"
                          g.Rows(3).Cells(6).Value = True
                          ' The current row on OK decides which band Form1 selects.
                          g.CurrentCell = g.Rows(3).Cells(0)
                          d.Button1.PerformClick()
                      End Sub)

        Assert.Equal(3, f.band_no)
        Assert.Equal(1000, f.offset_f(3))
        Assert.True(f.gyaku(3))
        ' 14,000,000 × 1 + 1,000 = 14,001,000.
        Assert.Equal("20m  14,001,000 Hz", f.Label1.Text)
        Using key = Registry.CurrentUser.OpenSubKey(TestKey)
            Assert.Equal("1000", CType(key.GetValue("offset_f"), String())(3))
            Assert.Equal("True", CType(key.GetValue("gyaku"), String())(3))
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ChangesNothing_AndNextOpeningShowsForm1Values()
        Dim f = StartForm1()
        f.setumei(0) = "40m"
        WithDialog(f, Sub(d)
                          d.DataGridView1.Rows(0).Cells(0).Value = "zz"
                          d.DataGridView1.CurrentCell = d.DataGridView1.Rows(1).Cells(0)
                          d.Button2.PerformClick()
                      End Sub)

        Assert.Equal("40m", f.setumei(0))
        Assert.Equal(0, f.band_no)
        ' Cancel wrote nothing, so the test key was never created.
        Assert.Null(Registry.CurrentUser.OpenSubKey(TestKey))
        WithDialog(f, Sub(d)
                          ' A new dialog reloads Form1's values, so the cancelled "zz" does not
                          ' appear.
                          Assert.Equal("40m", d.DataGridView1.Rows(0).Cells(0).Value)
                          d.Button2.PerformClick()
                      End Sub)
    End Sub

    ' The numeric columns take digits, ".", "+", "-" and Backspace only; the name column, edited
    ' after them in the same editing box, takes any key, and the check box column has no text box.
    <Fact>
    Public Sub Filter_OnlyOnNumericColumns()
        ' OnKeyPress is protected, so reflection is used to feed keys to the editing control as if
        ' typed.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress",
                            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using d As New Form2
            d.Show()
            Dim g = d.DataGridView1
            ' Column 0 comes last to prove the reused editing box stops filtering after the
            ' numeric columns.
            For Each col In {1, 2, 3, 4, 5, 0}
                g.CurrentCell = g.Rows(0).Cells(col)
                g.BeginEdit(True)
                For Each c In "a5.+-" & ChrW(Keys.Back)
                    Dim e As New KeyPressEventArgs(c)
                    onKeyPress.Invoke(g.EditingControl, {e})
                    Assert.Equal(col > 0 AndAlso c = "a"c, e.Handled)
                Next
                g.EndEdit()
            Next
            g.CurrentCell = g.Rows(0).Cells(6)
            g.BeginEdit(True)
            ' The check box column edits in place, so no editing control exists.
            Assert.Null(g.EditingControl)
        End Using
    End Sub
End Class
