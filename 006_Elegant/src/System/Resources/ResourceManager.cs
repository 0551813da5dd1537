using System.Reflection;

namespace System.Resources
{
    /// <summary>
    /// Declared as System.Resources.ResourceManager inside this assembly. The C# compiler prefers a
    /// source-defined type over an imported type with the same full name, so the generated
    /// Resources class constructs this one. Image loading is therefore routed through
    /// ThemeResourceManager.
    /// </summary>
    internal sealed class ResourceManager : ThemeResourceManager
    {
        /// <summary>
        /// Each constructor just forwards to the matching ThemeResourceManager constructor.
        /// </summary>
        public ResourceManager(string baseName, Assembly assembly)
            :
            base(baseName, assembly)
        {
        }
        public ResourceManager(string baseName, Assembly assembly, Type usingResourceSet)
            :
            base(baseName, assembly, usingResourceSet)
        {
        }
        public ResourceManager(Type resourceSource)
            :
            base(resourceSource)
        {
        }
    }
}
