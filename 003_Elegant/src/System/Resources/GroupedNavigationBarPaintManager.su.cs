namespace System.Resources
{
    /// <summary>
    /// Shadows the framework ResourceManager inside this namespace so code that resolves the name
    /// here gets ThemeResourceManager behaviour. Each constructor only forwards its arguments
    /// unchanged to the base.
    /// </summary>
    internal sealed class ResourceManager : ThemeResourceManager
    {
        #region Construction

        public ResourceManager(string baseName, System.Reflection.Assembly assembly)
            : base(baseName, assembly)
        {
        }

        public ResourceManager(string baseName, System.Reflection.Assembly assembly, Type usingResourceSet)
            : base(baseName, assembly, usingResourceSet)
        {
        }

		public ResourceManager(Type resourceSource)
			: base(resourceSource)
		{
		}

        #endregion
    }
}
