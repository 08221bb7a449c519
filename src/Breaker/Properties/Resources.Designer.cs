namespace Breaker.Properties
{
    /// <summary>
    /// A strongly-typed resource class for the images and icons in Resources.resx.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (object.ReferenceEquals(resourceMan, null))
                {
                    resourceMan = new global::System.Resources.ResourceManager("Breaker.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture
        {
            get { return resourceCulture; }
            set { resourceCulture = value; }
        }

        internal static global::System.Drawing.Bitmap Bottom_Area
        {
            get { return ((global::System.Drawing.Bitmap)(ResourceManager.GetObject("Bottom_Area", resourceCulture))); }
        }

        internal static global::System.Drawing.Bitmap System_Tray_Bottom
        {
            get { return ((global::System.Drawing.Bitmap)(ResourceManager.GetObject("System_Tray_Bottom", resourceCulture))); }
        }

        internal static global::System.Drawing.Icon Breaker_Tray
        {
            get { return ((global::System.Drawing.Icon)(ResourceManager.GetObject("Breaker_Tray", resourceCulture))); }
        }

        internal static global::System.Drawing.Icon Breaker_Pause_Tray
        {
            get { return ((global::System.Drawing.Icon)(ResourceManager.GetObject("Breaker_Pause_Tray", resourceCulture))); }
        }

        internal static global::System.Drawing.Icon Breaker_Stop_Tray
        {
            get { return ((global::System.Drawing.Icon)(ResourceManager.GetObject("Breaker_Stop_Tray", resourceCulture))); }
        }
    }
}
