// Stand-in for the runtime that hides this program's own strings (App.Crypto.CipherKeyLoader and
// Bootstrapper.Bootstrap), which does not ship with the project. It decodes nothing: DecodeString gives
// back the id as text, and no cipher is ever loaded.
namespace App.Crypto
{
    public static class CipherKeyLoader
    {
        public static string DecodeString(int id)
        {
            return id.ToString();
        }

        public static bool TryInitCipher(int id)
        {
            return false;
        }
    }
}

namespace Bootstrapper
{
    public static class Bootstrap
    {
        /// <summary>Starts the runtime; with no cipher shipped there is nothing to start.</summary>
        public static void Run()
        {
        }
    }
}
