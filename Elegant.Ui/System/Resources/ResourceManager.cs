/*
 * Internal ResourceManager placed in System.Resources. Its three constructors only forward their
 * arguments to ThemeResourceManager and add no behaviour of their own.
 */
namespace System.Resources
{
    using Elegant.Ui;
    using System;
    using System.Reflection;

    internal sealed class ResourceManager : ThemeResourceManager
    {
        public ResourceManager(string baseName, Assembly assembly) : base(baseName, assembly)
        {
        }

        public ResourceManager(string baseName, Assembly assembly, Type usingResourceSet) : base(baseName, assembly, usingResourceSet)
        {
        }

        public ResourceManager(Type resourceSource) : base(resourceSource)
        {
        }
    }
}
