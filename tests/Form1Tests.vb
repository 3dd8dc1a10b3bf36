Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests drive Form1 and AboutDialog through their controls. Any call that blocks is paired with a
''' WhenOpen timer, which finds the window that call opens and closes it so the call can return.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' WhenOpen compares titles with =, so this must equal AboutDialog's Text exactly.
    ''' </summary>
    Private Const AboutTitle As String = "Über dBm Konverter"

    ' From a timer started before a blocking call, runs action on the visible form whose Text is title.
    Private Shared Function WhenOpen(ByVal title As String, ByVal action As Action(Of Form)) As Timer
        ' A Windows Forms timer ticks on the UI thread's message loop, so it fires only while the
        ' blocking call keeps pumping messages.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Text = title AndAlso f.Visible Then
                                       ' Stopping before action keeps a later tick from running
                                       ' action a second time while action itself is still
                                       ' running.
                                       t.Stop()
                                       action(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
        ' Callers wrap the timer in Using, so it is disposed once the blocking call returns,
        ' whether or not the window ever appeared.
        Return t
    End Function

    ' Enters input with unit, clicks Berechnen and returns the message box's text, if one was shown.
    Private Shared Function Calculate(ByVal form As Form1, ByVal input As String, ByVal unit As String) As String
        ' Stays Nothing when no "Message Box" window appears during the click, which is how the
        ' tests detect a successful conversion.
        Dim message As String = Nothing
        Using WhenOpen("Message Box", Sub(f)
                                          ' msgbox_text is a private field, so it is read by
                                          ' reflection and its Object value is converted
                                          ' implicitly to String.
                                          message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                          f.Close()
                                      End Sub)
            form.InputBox.Text = input
            ' Setting SelectedItem to Nothing clears the selection, which is how
            ' NoUnitLeavesResultEmpty supplies no unit.
            form.UnitCombo.SelectedItem = unit
            ' PerformClick runs the handler synchronously; if the handler shows the message
            ' window, the timer closes it so the click can return.
            form.Button1.PerformClick()
        End Using
        Return message
    End Function

    <Fact>
    Public Sub MainOpensTheMainWindow()
        Dim shown As Form = Nothing
        Using WhenOpen("dBm Converter 0.2 - © www.brirono.example", Sub(f)
                                                                        shown = f
                                                                        f.Close()
                                                                    End Sub)
            ' Main blocks until the timer closes the window it shows.
            Form1.Main()
        End Using
        Assert.IsType(Of Form1)(shown)
    End Sub

    <Theory>
    <InlineData("20", "dBm", "100 mW")>
    <InlineData("100", "mW", "20 dBm")>
    Public Sub BerechnenConverts(ByVal input As String, ByVal unit As String, ByVal expected As String)
        Using form As New Form1
            form.Show()
            ' A null result means no message window appeared during the click.
            Assert.Null(Calculate(form, input, unit))
            Assert.Equal(expected, form.ResultBox.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("dBm", "0 mW")>
    <InlineData("mW", "0 dBm")>
    Public Sub BadInputShowsMessageAndGivesZero(ByVal unit As String, ByVal expected As String)
        Using form As New Form1
            form.Show()
            ' Non-numeric input must produce this message and still write a zero in the target
            ' unit.
            Assert.Equal("Bitte überprüfen Sie Ihre Eingabe!", Calculate(form, "abc", unit))
            Assert.Equal(expected, form.ResultBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoUnitLeavesResultEmpty()
        Using form As New Form1
            form.Show()
            ' This first run fills ResultBox, so the check below shows that the second run empties
            ' it rather than merely leaving it blank.
            Calculate(form, "20", "dBm")
            Calculate(form, "20", Nothing)
            Assert.Equal("", form.ResultBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BeendenClosesTheMainWindow()
        Using form As New Form1
            form.Show()
            form.MenuItem2.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOkHidesTheDialogSoThatItOpensAgain()
        Using form As New Form1
            form.Show()
            ' This puts the form through a message window before the About dialog is opened.
            Calculate(form, "abc", "dBm")
            Dim opened As Integer = 0
            ' The dialog is opened twice to check that it can be shown again after OK; opened
            ' counts how often the timer found it.
            For i = 1 To 2
                Using WhenOpen(AboutTitle, Sub(f)
                                               opened += 1
                                               CType(f, AboutDialog).Button1.PerformClick()
                                           End Sub)
                    form.MenuItem4.PerformClick()
                End Using
                ' The main form must be enabled again once the dialog is gone.
                Assert.True(form.Enabled)
            Next
            Assert.Equal(2, opened)
        End Using
    End Sub

    <Fact>
    Public Sub AboutLinkHandsTheAddressToTheBrowser()
        Dim log As String = Path.GetTempFileName()
        ' The stubs folder lies four levels above the test output directory; placing it first on
        ' PATH makes its browser program win over any other.
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' The assertion below expects the stub to write the address it received into this file.
        Environment.SetEnvironmentVariable("BROWSER_STUB_LOG", log)
        Using about As New AboutDialog
            about.Show()
            ' OnLinkClicked is protected, so it is invoked by reflection to raise LinkClicked for
            ' the first link, as a real click would.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(about.LinkLabel1, {New LinkLabelLinkClickedEventArgs(about.LinkLabel1.Links(0))})
        End Using
        ' The stub runs as a separate process, so the log is polled up to 50 times at 100 ms,
        ' giving about 5 seconds.
        For i = 1 To 50
            If File.ReadAllText(log) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The log must hold the link address followed by a single line feed.
        Assert.Equal("www.brirono.example" & vbLf, File.ReadAllText(log))
    End Sub
End Class
