/* Stand-in for InternetGetConnectedState of Windows' wininet.dll, answering from this machine's
 * network interfaces: a configured LAN connection when a non-loopback interface is up and has an
 * address, and 0 with no flags when none is. */
#include <stddef.h>
#include <ifaddrs.h>
#include <net/if.h>
#include <sys/socket.h>

#define INTERNET_CONNECTION_LAN 0x02
#define INTERNET_CONNECTION_CONFIGURED 0x40

int InternetGetConnectedState(int *flags, int reserved)
{
    struct ifaddrs *list, *ifa;
    int connected = 0;
    (void)reserved;
    if (getifaddrs(&list) == 0) {
        for (ifa = list; ifa != NULL; ifa = ifa->ifa_next) {
            if (ifa->ifa_addr == NULL || (ifa->ifa_flags & IFF_LOOPBACK) || !(ifa->ifa_flags & IFF_UP))
                continue;
            if (ifa->ifa_addr->sa_family == AF_INET || ifa->ifa_addr->sa_family == AF_INET6)
                connected = 1;
        }
        freeifaddrs(list);
    }
    *flags = connected ? (INTERNET_CONNECTION_CONFIGURED | INTERNET_CONNECTION_LAN) : 0;
    return connected;
}
