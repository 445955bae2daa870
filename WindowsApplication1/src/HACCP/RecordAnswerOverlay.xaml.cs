/*
 * Code-behind for an overlay view that only loads its XAML layout and adds no behaviour.
 */
using HACCP.Core;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace HACCP
{
    [XamlFilePath("Controls\\RecordAnswerOverlay.xaml")]
    public partial class RecordAnswerOverlay : ContentView
    {
        public RecordAnswerOverlay()
        {
            InitializeComponent();
        }
    }
}
