Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports blue_blob_rpc
Imports Xunit

''' <summary>
''' xUnit creates a new instance for each test, so the constructor and Dispose run around every
''' single test.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file. The assertions expect one line in it for each native
    ''' call made after its path is placed in DISCORD_RPC_LOG.
    ''' </summary>
    Private ReadOnly log As String = Path.GetTempFileName()
    ''' <summary>
    ''' Main's shared fields are saved at construction so that Dispose can restore them if a test
    ''' changes them.
    ''' </summary>
    Private ReadOnly state As String = Main.APP_State
    Private ReadOnly largeImageName As String = Main.APP_LargeImageName

    Public Sub New()
        ' This is set before any form is shown, because showing Main already produces native calls
        ' that the tests read back.
        Environment.SetEnvironmentVariable("DISCORD_RPC_LOG", log)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.APP_State = state
        Main.APP_LargeImageName = largeImageName
        Environment.SetEnvironmentVariable("DISCORD_RPC_LOG", Nothing)
        File.Delete(log)
    End Sub

    ''' <summary>
    ''' Show raises the form's Load event, which sends the initialize and first-presence calls
    ''' checked in LoadConnectsAndSendsTheFirstPresence.
    ''' </summary>
    Private Shared Function ShowMain() As Main
        Dim form = New Main()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsEveryFaceWithItsImage()
        Using form = ShowMain()
            Assert.Equal("Blue Blob RPC", form.Text)
            Assert.Equal(FormBorderStyle.FixedSingle, form.FormBorderStyle)
            Assert.Equal("Double Click on Item to activate...", form.ToolStripLabel1.Text)
            Assert.Equal("Current: smile!", form.ToolStripLabel2.Text)
            ' Each of the 17 faces needs an ImageKey that exists in ImageList1. The loop passes
            ' the key as the failure message, so a failure shows which key is missing.
            Assert.Equal(17, form.ListView1.Items.Count)
            For Each item As ListViewItem In form.ListView1.Items
                Assert.True(form.ImageList1.Images.ContainsKey(item.ImageKey), item.ImageKey)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LoadConnectsAndSendsTheFirstPresence()
        Using ShowMain()
            ' The whole file is compared, so loading must make exactly these two calls, once each
            ' and in this order.
            Assert.Equal({"Discord_Initialize applicationId=YOUR_DISCORD_APPLICATION_ID autoRegister=1 steamId=(none)",
                          "Discord_UpdatePresence state=smile! details= largeImageKey=smile largeImageText= smallImageKey= smallImageText="},
                         File.ReadAllLines(log))
        End Using
    End Sub

    <Fact>
    Public Sub ReadyIsWrittenToTheDebugOutput()
        Dim output = New StringWriter()
        Dim listener = New TextWriterTraceListener(output)
        Debug.Listeners.Add(listener)
        Try
            ShowMain().Dispose()
        Finally
            ' Removing the listener in Finally keeps a failing form from leaving it attached to
            ' the shared Debug.Listeners collection for later tests.
            Debug.Listeners.Remove(listener)
        End Try
        Assert.Contains("Discord initialized successfully!", output.ToString())
    End Sub

    ' "Gasp" has the image key ".o..png": ".png" must go before dots become underscores.
    <Theory>
    <InlineData("hey there", "hey_there")>
    <InlineData("Gasp", "_o_")>
    Public Sub ActivatingAFaceSendsIt(caption As String, largeImageKey As String)
        Using form = ShowMain()
            ' ItemActivate can't be raised from outside the control. The test selects the item and
            ' then invokes the protected OnItemActivate through reflection, which mimics a double
            ' click.
            form.ListView1.Items.Cast(Of ListViewItem)().First(Function(item) item.Text = caption).Selected = True
            GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.ListView1, {EventArgs.Empty})
            Assert.Equal("Current: " & caption, form.ToolStripLabel2.Text)
            ' Only the last line is checked, because loading has already written the initialize
            ' call and the first presence.
            Assert.Equal("Discord_UpdatePresence state=" & caption & " details= largeImageKey=" & largeImageKey & " largeImageText= smallImageKey= smallImageText=",
                         File.ReadAllLines(log).Last())
        End Using
    End Sub
End Class
