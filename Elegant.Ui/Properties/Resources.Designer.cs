namespace Elegant.Ui.Properties {
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")]
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Elegant.Ui.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        internal static global::System.Drawing.Bitmap GroupExpandButton_Collapsed {
            get {
                object obj = ResourceManager.GetObject("GroupExpandButton_Collapsed", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static global::System.Drawing.Bitmap GroupExpandButton_Expanded {
            get {
                object obj = ResourceManager.GetObject("GroupExpandButton_Expanded", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavBarCloseButton {
            get {
                object obj = ResourceManager.GetObject("NavBarCloseButton", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavBarMinimizeButtonLeft {
            get {
                object obj = ResourceManager.GetObject("NavBarMinimizeButtonLeft", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavBarMinimizeButtonRight {
            get {
                object obj = ResourceManager.GetObject("NavBarMinimizeButtonRight", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarCaptionBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarCaptionBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarCaptionButtonBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarCaptionButtonBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupHeaderBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupHeaderBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupHeaderBackgroundNormal {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupHeaderBackgroundNormal", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupHeaderExpandButtonCollapsed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupHeaderExpandButtonCollapsed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupHeaderExpandButtonExpanded {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupHeaderExpandButtonExpanded", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupHeaderUpperBorderLine {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupHeaderUpperBorderLine", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupItemBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupItemBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupItemBackgroundPressed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupItemBackgroundPressed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarGroupItemBackgroundPressedHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarGroupItemBackgroundPressedHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarMinimizedContentDropDownBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarMinimizedContentDropDownBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarMinimizedContentDropDownBackgroundNormal {
            get {
                object obj = ResourceManager.GetObject("NavigationBarMinimizedContentDropDownBackgroundNormal", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarMinimizedContentDropDownBackgroundPressed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarMinimizedContentDropDownBackgroundPressed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarMinimizedContentPopupChildControlBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarMinimizedContentPopupChildControlBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookGroupHeaderBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookGroupHeaderBackgroundNormal {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundNormal", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookGroupHeaderBackgroundPressed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundPressed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookGroupHeaderBackgroundPressedHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookGroupHeaderBackgroundPressedHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookHeadersSplitterBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookHeadersSplitterBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookHeadersSplitterGripperBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookHeadersSplitterGripperBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarBackground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarBackground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarDropDownBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarDropDownBackgroundPressed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownBackgroundPressed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarDropDownForeground {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarDropDownForeground", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundPressed {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundPressed", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static System.Drawing.Bitmap NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered {
            get {
                object obj = ResourceManager.GetObject("NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
    }
}
