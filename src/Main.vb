''' <summary>
''' Shows a Discord Rich Presence status chosen from a list. On load, the form initializes
''' DiscordRPC with the shared application ID and publishes the shared APP_ fields. Activating a
''' list item rewrites the image key and state fields, then publishes them again.
''' </summary>
Public Class Main
    Public Shared APPLICATION_ID As String = "YOUR_DISCORD_APPLICATION_ID"
    Public Shared APP_Details As String = ""
    Public Shared APP_State As String = "smile!"
    Public Shared APP_LargeImageName As String = "smile"
    Public Shared APP_LargeImageText As String = ""
    Public Shared APP_SmallImageName As String = ""
    Public Shared APP_SmallImageText As String = ""
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim handlers = New DiscordRPC.DiscordEventHandlers()
        ' IsReady is the ready callback, and it only writes a debug message.
        handlers.Ready = New DiscordRPC.Discord_Ready(AddressOf IsReady)
        DiscordRPC.Discord_Initialize(APPLICATION_ID, handlers, 1, IntPtr.Zero)

        Dim discPresence = New DiscordRPC.DiscordRichPresence()
        discPresence.Details = APP_Details
        discPresence.State = APP_State
        discPresence.LargeImageKey = APP_LargeImageName
        discPresence.LargeImageText = APP_LargeImageText
        discPresence.SmallImageKey = APP_SmallImageName
        discPresence.SmallImageText = APP_SmallImageText

        DiscordRPC.Discord_UpdatePresence(discPresence)

    End Sub
    Public Shared Sub IsReady(ByRef Request As DiscordRPC.DiscordUser)
        Debug.Print("Discord initialized successfully!")
    End Sub

    Private Sub ListView1_ItemActivate(sender As Object, e As EventArgs) Handles ListView1.ItemActivate
        ' The key is built by removing ".png" first, so its dot isn't turned into an underscore;
        ' for example "happy.face 2.png" becomes "happy_face_2".
        APP_LargeImageName = ListView1.SelectedItems(0).ImageKey.Replace(".png", "").Replace(".", "_").Replace(" ", "_")

        APP_State = ListView1.SelectedItems(0).Text
        ToolStripLabel2.Text = "Current: " & APP_State
        Debug.Print(ListView1.SelectedItems(0).ImageKey)

        ' The whole presence is rebuilt, so Details and the small-image fields are sent again
        ' unchanged.
        Dim discPresence = New DiscordRPC.DiscordRichPresence()
        discPresence.Details = APP_Details
        discPresence.State = APP_State
        discPresence.LargeImageKey = APP_LargeImageName
        discPresence.LargeImageText = APP_LargeImageText
        discPresence.SmallImageKey = APP_SmallImageName
        discPresence.SmallImageText = APP_SmallImageText

        DiscordRPC.Discord_UpdatePresence(discPresence)

    End Sub
End Class
