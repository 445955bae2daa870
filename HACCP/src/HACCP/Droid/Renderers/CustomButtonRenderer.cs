/*
 * Android renderer that carries CustomButton's extra properties over to the native button.
 * Property changes arrive in OnElementPropertyChanged, which sends selection and image-name
 * changes to SetImage and link styling to ButtonAsLink, and passes all other properties to the
 * base ButtonRenderer. SetImage reads the element's image names to choose a background drawable
 * resource.
 */
using Android.Content;
using Android.Graphics;
using HACCP.Droid.Renderers;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
namespace HACCP.Droid.Renderers
{
    public class CustomButtonRenderer : ButtonRenderer  {

        public CustomButtonRenderer(Context context) : base(context)
        {
        }
       
        /// <summary>
        /// Hides the base Element behind a typed view; the as-cast yields null when the attached
        /// element is not a CustomButton.
        /// </summary>
        public new CustomButton Element
        {
            get { return base.Element as CustomButton; }
        }

        protected override void OnElementChanged(ElementChangedEventArgs<Button> e)
        {
            base.OnElementChanged(e);
        }

        protected override void OnElementPropertyChanged(object sender, System.ComponentModel.PropertyChangedEventArgs e)
        {


            // Properties matched here are handled only by this renderer and never reach the base
            // renderer. The two background-image cases have no effect, and only the default case
            // passes the change to ButtonRenderer.
            switch (e.PropertyName)
            {
                case "IsSelected":
                    // Keeps the native selected state and the background drawable in step, so a
                    // true value shows the selected resource.
                    Control.Selected = Element.IsSelected;
                    SetImage(Element.IsSelected);
                    break;

                case "SelectedImageName":
                    SetImage(true);
                    break;
                case "NormalImageName":
                    SetImage(false);
                    break;
                case "ButtonTitle":
                    setButtonTitle();
                    break;
                case "IsButtonAsLink":
                    ButtonAsLink();
                    break;
                case "SelectedBackgroundImageName":
                    break;
                case "BackgroundImageName":
                    break;

                default:
                    base.OnElementPropertyChanged(sender, e);
                    break;
            }
        }

        /// <summary>
        /// The selected branch needs SelectedImageName to be non-null but chooses the drawable by
        /// NormalImageName. Any name other than the three listed leaves the background unchanged.
        /// </summary>
        private void SetImage(bool isSelected)
        {
            if (isSelected)
            {
                if (Element.SelectedImageName != null)
                {
                    switch (Element.NormalImageName)
                    {
                        case "toggle":
                            Control.SetBackgroundResource(2130837879);
                            break;
                        case "recordtemperature":
                            Control.SetBackgroundResource(2130837857);
                            break;
                        // Example: "unchecked" gives 2130837879 here but 2130837882 when not
                        // selected, while "toggle" and "recordtemperature" use the same resource
                        // in both states.
                        case "unchecked":
                            Control.SetBackgroundResource(2130837879);
                            break;
                    }
                }

            }
            else
            {
                if (Element.NormalImageName != null)
                {
                    switch (Element.NormalImageName)
                    {
                        case "toggle":
                            Control.SetBackgroundResource(2130837879);
                            break;
                        case "recordtemperature":
                            Control.SetBackgroundResource(2130837857);
                            break;
                        case "unchecked":
                            Control.SetBackgroundResource(2130837882);
                            break;
                    }
                }

            }
        }


        private void setButtonTitle()
        {

        }
        private void ButtonAsLink()
        {
            // The assignment replaces rather than combines, so UnderlineText becomes the only
            // paint flag on the native text.
            Control.PaintFlags = PaintFlags.UnderlineText;
                      
        }


    }
}
