/*
 * Button subclass with bindable link, image-name, tint and selected properties. Its ClickedCustom
 * event is raised through SendCustomClicked only on iOS. Nothing in this class reads the
 * properties beyond their accessors.
 */
using System;
using Xamarin.Forms;

namespace HACCP
{
    public class HACCPCustomButton : Button
    {
        public bool IsButtonAsLink
        {
            get { return (bool)this.GetValue(IsButtonAsLinkProperty); }
            set { this.SetValue(IsButtonAsLinkProperty, value); }
        }

        public string SelectedImageName
        {
            get { return (string)this.GetValue(SelectedImageNameProperty); }
            set { this.SetValue(SelectedImageNameProperty, value); }
        }
        
        public string NormalImageName
        {
            get { return (string)this.GetValue(NormalImageNameProperty); }
            set { this.SetValue(NormalImageNameProperty, value); }
        }

        /// <summary>
        /// The only Color-typed property here; it defaults to default(Color).
        /// </summary>
        public Color ImageTintColor
        {
            get { return (Color) this.GetValue(ImageTintColorProperty);}
            set { this.SetValue(ImageTintColorProperty, value); }
        }

        public bool IsSelected
        {
            get { return (bool)this.GetValue(IsSelectedProperty); }
            set { this.SetValue(IsSelectedProperty, value); }
        }

        /// <summary>
        /// Defaults to true, so a button counts as a link unless set otherwise.
        /// </summary>
        public static readonly BindableProperty IsButtonAsLinkProperty =
            BindableProperty.Create("IsButtonAsLink", typeof(bool), typeof(HACCPCustomButton), true);

        public static readonly BindableProperty SelectedImageNameProperty =
            BindableProperty.Create("SelectedImageName", typeof(string), typeof(HACCPCustomButton), null);

        public static readonly BindableProperty NormalImageNameProperty =
            BindableProperty.Create("NormalImageName", typeof(string), typeof(HACCPCustomButton), null);

        public static readonly BindableProperty ImageTintColorProperty =
            BindableProperty.Create("ImageTintColor", typeof(Color), typeof(HACCPCustomButton), default(Color));

        /// <summary>
        /// Defaults to false; like the other properties, it drives nothing inside this class.
        /// </summary>
        public static readonly BindableProperty IsSelectedProperty =
            BindableProperty.Create("IsSelected", typeof(bool), typeof(HACCPCustomButton), false);

        public event EventHandler ClickedCustom;
        /// <summary>
        /// On any RuntimePlatform other than "iOS" this does nothing, so subscribers on other
        /// platforms never receive ClickedCustom from it.
        /// </summary>
        public void SendCustomClicked()
        {
            if (Device.RuntimePlatform == "iOS")
            {
                // The null check skips the call when nobody has subscribed.
                if (ClickedCustom != null)
                {
                    ClickedCustom(this, EventArgs.Empty);
                }
            }

        }
    }
}
