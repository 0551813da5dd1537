namespace Elegant.Ui.Properties
{
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.Globalization;
    using System.Resources;
    using System.Runtime.CompilerServices;

    [GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), DebuggerNonUserCode]
    internal class Resources
    {
        private static ResourceManager resourceMan;
        private static CultureInfo resourceCulture;

        internal Resources()
        {
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        internal static CultureInfo Culture
        {
            get
            {
                return resourceCulture;
            }
            set
            {
                resourceCulture = value;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        internal static ResourceManager ResourceManager
        {
            get
            {
                if (object.ReferenceEquals(resourceMan, null))
                {
                    resourceMan = new ResourceManager("Elegant.Ui.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static Bitmap NavBarCloseButton
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavBarCloseButton", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavBarMinimizeButtonLeft
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavBarMinimizeButtonLeft", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavBarMinimizeButtonRight
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavBarMinimizeButtonRight", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarBackground
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarBackground", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarCaptionBackground
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarCaptionBackground", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarCaptionButtonBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarCaptionButtonBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupHeaderBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupHeaderBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupHeaderBackgroundNormal
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupHeaderBackgroundNormal", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupHeaderExpandButtonCollapsed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupHeaderExpandButtonCollapsed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupHeaderExpandButtonExpanded
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupHeaderExpandButtonExpanded", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupItemBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupItemBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupItemBackgroundPressed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupItemBackgroundPressed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarGroupItemBackgroundPressedHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarGroupItemBackgroundPressedHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarMinimizedContentDropDownBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarMinimizedContentDropDownBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarMinimizedContentDropDownBackgroundPressed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarMinimizedContentDropDownBackgroundPressed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarMinimizedContentPopupChildControlBackground
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarMinimizedContentPopupChildControlBackground", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookGroupHeaderBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookGroupHeaderBackgroundPressed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundPressed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookGroupHeaderBackgroundPressedHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundPressedHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookHeadersSplitterBackground
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookHeadersSplitterBackground", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarDropDownBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarDropDownBackgroundPressed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownBackgroundPressed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarDropDownForeground
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownForeground", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundPressed
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundPressed", resourceCulture);
                return (Bitmap) obj2;
            }
        }

        internal static Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered
        {
            get
            {
                object obj2 = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered", resourceCulture);
                return (Bitmap) obj2;
            }
        }
    }
}
