using System;
using System.Resources;

namespace System.Resources
{
    /// <summary>
    /// Declared inside System.Resources, so unqualified ResourceManager references in this assembly
    /// bind here, routing lookups through ThemeResourceManager.
    /// </summary>
    internal sealed class ResourceManager : ThemeResourceManager
    {
        /// <summary>
        /// Each constructor passes its arguments unchanged to the matching base constructor.
        /// </summary>
        public ResourceManager(String baseName, Reflection.Assembly assembly) : base(baseName, assembly)
        {
        }

        public ResourceManager(String baseName, Reflection.Assembly assembly, Type usingResourceSet) : base(baseName, assembly, usingResourceSet)
        {
        }

        public ResourceManager(Type resourceSource) : base(resourceSource)
        {
        }
    }
}
