namespace Elegant.Ui
{
    /// <summary>
    /// Marks a class as a theme's factory of paint managers.
    /// </summary>
    public interface IPaintManagerFactory
    {
    }
}
