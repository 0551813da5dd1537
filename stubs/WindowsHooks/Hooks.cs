// Stand-in for the Windows hook libraries KBHook (low-level keyboard hook) and RegistryUtils (registry
// change monitor), outside code built on Windows-only calls. The product only creates or declares them,
// so the stand-in installs no hook and watches nothing.
namespace KBHook
{
    public class KeyboardLowLevelHook { }
}

namespace RegistryUtils
{
    public class RegistryMonitor { }
}
