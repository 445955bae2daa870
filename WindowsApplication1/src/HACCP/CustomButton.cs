/*
 * Extends Button with bindable properties for image names, a title, a link flag and a selected
 * flag, plus a ClickedCustom event that fires only when SendCustomClicked is called. Nothing in
 * this class reads the properties beyond their accessors. Each accessor goes through GetValue and
 * SetValue, so the values can take part in data binding and styles.
 */
using System;
using Xamarin.Forms;

namespace HACCP
{
    public class CustomButton : Button
    {
        public string SelectedImageName
        {
            get { return (string)this.GetValue(SelectedImageNameProperty); }
            set { this.SetValue(SelectedImageNameProperty, value); }
        }
        public string BackgroundImageName
        {
            get { return (string)this.GetValue(BackgroundImageNameProperty); }
            set { this.SetValue(BackgroundImageNameProperty, value); }
        }
        public string SelectedBackgroundImageName
        {
            get { return (string)this.GetValue(SelectedBackgroundImageNameProperty); }
            set { this.SetValue(SelectedBackgroundImageNameProperty, value); }
        }
        public string NormalImageName
        {
            get { return (string)this.GetValue(NormalImageNameProperty); }
            set { this.SetValue(NormalImageNameProperty, value); }
        }

        /// <summary>
        /// Held separately from Button.Text; this class does not copy one into the other.
        /// </summary>
        public string ButtonTitle
        {
            get { return (string)this.GetValue(ButtonTitleProperty); }
            set { this.SetValue(ButtonTitleProperty, value); }
        }
        /// <summary>
        /// Defaults to false here, unlike the same-named property on HACCPCustomButton.
        /// </summary>
        public bool IsButtonAsLink
        {
            get { return (bool)this.GetValue(IsButtonAsLinkProperty); }
            set { this.SetValue(IsButtonAsLinkProperty, value); }
        }
        /// <summary>
        /// Plain state flag; setting it changes no image within this class.
        /// </summary>
        public bool IsSelected
        {
            get { return (bool)this.GetValue(IsSelectedProperty); }
            set { this.SetValue(IsSelectedProperty, value); }
        }
        /// <summary>
        /// The string properties default to null and the bool ones to false, all with
        /// BindingMode.Default.
        /// </summary>
        public static readonly BindableProperty SelectedImageNameProperty =
            BindableProperty.Create("SelectedImageName", typeof(string), typeof(CustomButton), null, BindingMode.Default);

        public static readonly BindableProperty BackgroundImageNameProperty =
            BindableProperty.Create("BackgroundImageName", typeof(string), typeof(CustomButton), null, BindingMode.Default);

        public static readonly BindableProperty SelectedBackgroundImageNameProperty =
            BindableProperty.Create("SelectedBackgroundImageName", typeof(string), typeof(CustomButton), null, BindingMode.Default);

        public static readonly BindableProperty NormalImageNameProperty =
            BindableProperty.Create("NormalImageName", typeof(string), typeof(CustomButton), null, BindingMode.Default);

        public static readonly BindableProperty ButtonTitleProperty =
            BindableProperty.Create("ButtonTitle", typeof(string), typeof(CustomButton), null, BindingMode.Default);

        public static readonly BindableProperty IsButtonAsLinkProperty =
            BindableProperty.Create("IsButtonAsLink", typeof(bool), typeof(CustomButton), false, BindingMode.Default);

        public static readonly BindableProperty IsSelectedProperty =
            BindableProperty.Create("IsSelected", typeof(bool), typeof(CustomButton), false, BindingMode.Default);

        /// <summary>
        /// Separate from Button.Clicked; nothing in this class raises it except SendCustomClicked.
        /// </summary>
        public event EventHandler ClickedCustom;
        /// <summary>
        /// Raises ClickedCustom with this button as sender and EventArgs.Empty; with no
        /// subscribers, the null check makes it a no-op.
        /// </summary>
        public void SendCustomClicked()
        {
            if (ClickedCustom != null)
            {
                ClickedCustom(this, EventArgs.Empty);
            }
        }

    }
}
