namespace System.Resources
{
	/// <summary>
	/// Specialization of a standard ResourceManager, which allows for custom
	/// overrides of specific objects from the resource collection.
	/// </summary>
	internal sealed class ResourceManager : ThemeResourceManager
	{
		/// <summary>
		/// Initializes a new instance of the ResourceManager class.
		/// </summary>
		/// <param name="baseName">Base resource name.</param>
		/// <param name="assembly">Assembly to get resources from.</param>
		public ResourceManager(string baseName, System.Reflection.Assembly assembly) : base(baseName, assembly)
		{
		}

		/// <summary>
		/// Initializes a new instance of the ResourceManager class.
		/// </summary>
		/// <param name="baseName">Base resource name.</param>
		/// <param name="assembly">Assembly to get resources from.</param>
		/// <param name="usingResourceSet">Resource set being used.</param>
		public ResourceManager(string baseName, System.Reflection.Assembly assembly, System.Type usingResourceSet) : base(baseName, assembly, usingResourceSet)
		{
		}

		/// <summary>
		/// Initializes a new instance of the ResourceManager class.
		/// </summary>
		/// <param name="resourceSource">Source for resources.</param>
		public ResourceManager(System.Type resourceSource) : base(resourceSource)
		{
		}
	}
}
