/*
 * Adds a bindable SelectedBackgroundColor to ViewCell, defaulting to Color.Default; nothing in
 * this class applies it to the cell.
 */
using Xamarin.Forms;

namespace HACCP
{
	public class ExtendedViewCell: ViewCell
	{
		public Color SelectedBackgroundColor
		{
			get { return (Color)this.GetValue(SelectedBackgroundColorProperty);}
			set { this.SetValue(SelectedBackgroundColorProperty,value); }
		}
			
		public static readonly BindableProperty SelectedBackgroundColorProperty =
			BindableProperty.Create("SelectedBackgroundColor", typeof(Color), typeof(ExtendedViewCell),
				Color.Default);
	}
}
