// The library declares its own System.Resources.ResourceManager (the shadow that derives from
// this class), and a type in source wins over the framework's of the same name; the alias names
// the framework's one in mscorlib.
extern alias mscorlib;

namespace Elegant.Ui
{
    using System;
    using System.Reflection;

    /// <summary>
    /// The resource manager behind the library's resource code: a framework ResourceManager with
    /// the three constructors the System.Resources.ResourceManager shadow forwards to.
    /// </summary>
    public class ThemeResourceManager : mscorlib::System.Resources.ResourceManager
    {
        public ThemeResourceManager(string baseName, Assembly assembly) : base(baseName, assembly)
        {
        }

        public ThemeResourceManager(string baseName, Assembly assembly, Type usingResourceSet) : base(baseName, assembly, usingResourceSet)
        {
        }

        public ThemeResourceManager(Type resourceSource) : base(resourceSource)
        {
        }
    }
}
