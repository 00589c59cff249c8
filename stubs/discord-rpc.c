/* Stand-in for Discord's native discord-rpc library and the Discord client, which can't be had
 * here. It exports the two functions Blue Blob RPC calls, with the structures of discord_rpc.h,
 * prints what it was given (to standard output, or appended to the file named by DISCORD_RPC_LOG)
 * and reports Ready at once. Build: gcc -shared -fPIC -o libdiscord-rpc.so discord-rpc.c */
#include <stdio.h>
#include <stdlib.h>
#include <stdint.h>

typedef struct DiscordUser {
    const char* userId;
    const char* username;
    const char* discriminator;
    const char* avatar;
} DiscordUser;

typedef struct DiscordEventHandlers {
    void (*ready)(const DiscordUser* request);
    void* disconnected;
    void* errored;
    void* joinGame;
    void* spectateGame;
    void* joinRequest;
} DiscordEventHandlers;

typedef struct DiscordRichPresence {
    const char* state;
    const char* details;
    int64_t startTimestamp;
    int64_t endTimestamp;
    const char* largeImageKey;
    const char* largeImageText;
    const char* smallImageKey;
    const char* smallImageText;
    const char* partyId;
    int partySize;
    int partyMax;
    const char* matchSecret;
    const char* joinSecret;
    const char* spectateSecret;
    int8_t instance;
} DiscordRichPresence;

static FILE* open_log(void)
{
    const char* path = getenv("DISCORD_RPC_LOG");
    return path ? fopen(path, "a") : stdout;
}

static void close_log(FILE* log)
{
    if (log != stdout)
        fclose(log);
    else
        fflush(log);
}

static const char* text(const char* s)
{
    return s ? s : "";
}

void Discord_Initialize(const char* applicationId, DiscordEventHandlers* handlers, int autoRegister,
                        const char* optionalSteamId)
{
    FILE* log = open_log();
    fprintf(log, "Discord_Initialize applicationId=%s autoRegister=%d steamId=%s\n", text(applicationId),
            autoRegister, optionalSteamId ? optionalSteamId : "(none)");
    close_log(log);
    if (handlers && handlers->ready) {
        DiscordUser user = { "0", "stand-in", "0000", "" };
        handlers->ready(&user);
    }
}

void Discord_UpdatePresence(const DiscordRichPresence* presence)
{
    FILE* log = open_log();
    fprintf(log, "Discord_UpdatePresence state=%s details=%s largeImageKey=%s largeImageText=%s "
            "smallImageKey=%s smallImageText=%s\n", text(presence->state), text(presence->details),
            text(presence->largeImageKey), text(presence->largeImageText), text(presence->smallImageKey),
            text(presence->smallImageText));
    close_log(log);
}
