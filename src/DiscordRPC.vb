Imports System.Runtime.InteropServices

''' <summary>
''' P/Invoke declarations for Discord's native discord-rpc library (discord_rpc.h).
''' </summary>
Public Class DiscordRPC

    ''' <summary>
    ''' The Cdecl attribute lets this delegate be passed to native code as a callback pointer. The
    ''' delegate must stay referenced on the managed side for as long as native code may call it, or
    ''' the garbage collector can reclaim it.
    ''' </summary>
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub Discord_Ready(ByRef Request As DiscordUser)

    ''' <summary>
    ''' Sequential layout keeps the fields in their declared order, so the field order here must not
    ''' change for the marshalled struct to line up.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure DiscordUser
        Public UserId As String
        Public Username As String
        Public Discriminator As String
        Public Avatar As String
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure DiscordEventHandlers
        ''' <summary>
        ''' Ready is the only slot with a managed delegate type. The other handlers are raw pointers
        ''' with no managed callback attached here.
        ''' </summary>
        Public Ready As Discord_Ready
        Public Disconnected As IntPtr
        Public Errored As IntPtr
        Public JoinGame As IntPtr
        Public SpectateGame As IntPtr
        Public JoinRequest As IntPtr
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure DiscordRichPresence
        Public State As String
        Public Details As String
        ''' <summary>
        ''' Long is 64 bits, unlike Integer, which is used for the party counts.
        ''' </summary>
        Public StartTimestamp As Long
        Public EndTimestamp As Long
        Public LargeImageKey As String
        Public LargeImageText As String
        Public SmallImageKey As String
        Public SmallImageText As String
        Public PartyId As String
        Public PartySize As Integer
        Public PartyMax As Integer
        Public MatchSecret As String
        Public JoinSecret As String
        Public SpectateSecret As String
        ''' <summary>
        ''' Instance is a single signed byte. Changing its type would shift the size of the
        ''' marshalled struct.
        ''' </summary>
        Public Instance As SByte
    End Structure

    ''' <summary>
    ''' The entry point is resolved from the library named discord-rpc on the first call.
    ''' optionalSteamId is an IntPtr, so callers can pass IntPtr.Zero, which the test log shows as
    ''' "steamId=(none)".
    ''' </summary>
    <DllImport("discord-rpc", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub Discord_Initialize(applicationId As String, ByRef handlers As DiscordEventHandlers, autoRegister As Integer, optionalSteamId As IntPtr)
    End Sub

    ''' <summary>
    ''' ByRef passes the native side a pointer to the marshalled presence struct.
    ''' </summary>
    <DllImport("discord-rpc", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub Discord_UpdatePresence(ByRef presence As DiscordRichPresence)
    End Sub
End Class
