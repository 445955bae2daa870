/*
 * Android renderer for HACCPCustomButton that styles the native button when the element is
 * attached and updates it as bound properties change. OnElementChanged sets text size and casing,
 * then shows either a link look or the normal image. Later changes run through the base renderer
 * first and then through SetImage or ButtonAsLink. Both paths cast Element directly to
 * HACCPCustomButton, so any other element type throws InvalidCastException.
 */
using Android.Content;
using Android.Graphics;
using HACCP.Droid.Renderers;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
namespace HACCP.Droid.Renderers
{
    public class HACCPCustomButtonRenderer : ButtonRenderer
    {

        public HACCPCustomButtonRenderer(Context context) : base(context)
        {
        }


        protected override void OnElementPropertyChanged(object sender, System.ComponentModel.PropertyChangedEventArgs e)
        {


            // Base handling runs for every property before the custom cases, so the image and link
            // changes below apply on top of what ButtonRenderer sets.
            base.OnElementPropertyChanged(sender, e);

            switch (e.PropertyName)
            {
                case "SelectedImageName":
                    SetImage(true);
                    break;
                // TitleProperty is matched but changes nothing beyond the base handling above.
                case "TitleProperty":

                    break;
                case "NormalImageName":

                    SetImage(false);
                    break;
                case "IsButtonAsLink":
                    ButtonAsLink();
                    break;
                case "IsSelected":
                    var v = (HACCPCustomButton)Element;
                    Control.Selected = v.IsSelected;
                    SetImage(v.IsSelected);
                    break;


            }
        }
        protected override void OnElementChanged(ElementChangedEventArgs<Button> e)
        {
            base.OnElementChanged(e);
            // Text size is 20 on tablets and 16 otherwise, in Android's default sp unit. All-caps
            // is turned off so the title keeps its case.
            int textSize = Styles.IsTablet ? 20 : 16;
            Control.TextSize = textSize;
            var element = (HACCPCustomButton)Element;
            Control.SetAllCaps(false);
            // Link buttons get underlined blue text (RGB 22, 122, 244) on a transparent background
            // and skip SetImage entirely. Other buttons start with their unselected image.
            if (element.IsButtonAsLink)
            {
                ButtonAsLink();
                var backgroundColor = Xamarin.Forms.Platform.Android.ColorExtensions.ToAndroid(Xamarin.Forms.Color.Transparent);
                var textColor = Xamarin.Forms.Platform.Android.ColorExtensions.ToAndroid(Xamarin.Forms.Color.FromRgb(22, 122, 244));
                Control.SetBackgroundColor(backgroundColor);
                Control.SetTextColor(textColor);
            }
            else
            {
                SetImage(false);
            }
        }

        private void ButtonAsLink()
        {
            Control.PaintFlags = PaintFlags.UnderlineText;
        }

        /// <summary>
        /// The unselected state has an extra "record" case. "recordtemperature" maps to 2130837857
        /// when selected but 2130837858 when not, and an unselected "record" uses 2130837857.
        /// Selected lookups need SelectedImageName to be non-null yet switch on NormalImageName,
        /// and unmatched names leave the background unchanged.
        /// </summary>
        private void SetImage(bool isSelected)
        {
            var view = (HACCPCustomButton)Element;
            if (isSelected)
            {
                if (view.SelectedImageName != null)
                {
                    switch (view.NormalImageName)
                    {
                        case "toggle":
                            Control.SetBackgroundResource(2130837879);
                            break;
                        case "recordtemperature":
                            Control.SetBackgroundResource(2130837857);
                            break;
                        case "unchecked":
                            Control.SetBackgroundResource(2130837879);
                            break;
                    }
                }

            }
            else
            {
                if (view.NormalImageName != null)
                {
                    switch (view.NormalImageName)
                    {
                        case "toggle":
                            Control.SetBackgroundResource(2130837879);
                            break;
                        case "recordtemperature":
                            Control.SetBackgroundResource(2130837858);
                            break;
                        case "record":
                            Control.SetBackgroundResource(2130837857);
                            break;
                        case "unchecked":
                            Control.SetBackgroundResource(2130837882);
                            break;
                    }
                }
            }
        }

    }
}
