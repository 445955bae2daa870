/*
 * Overlay that lists earlier records, newest record number first, for either a location item
 * (temperature records) or a checklist question (responses). Each Dispay method reads its matching
 * Selected property, so that property must be set before the call. The method loads rows from a
 * new SQLiteDataStore, filters and sorts them, and binds them to the list. It first shows the
 * no-record label and only switches to the list when matching rows exist. List handlers clear any
 * selection, so rows are display only.
 */
using System;
using System.Collections.ObjectModel;
using System.Linq;
using HACCP.Core;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace HACCP
{
    [XamlFilePath("Controls\\GridOverLayView.xaml")]
    public partial class GridOverLayView : ContentView
    {
        public LocationMenuItem SelectedLocationMenuItem { get; set; }
        public Question SelectedQuestionItem { get; set; }

        public GridOverLayView()
        {
            InitializeComponent();
            // Runs before either property can be assigned, so here it only attaches the
            // selection-clearing handlers.
            DispayPreviousRecordings();
            SelectedAnswersView.ItemSelected += (sender, e) =>
            {
                ((ListView)sender).SelectedItem = null;
            };
        }

        public void DispayPreviousRecordings()
        {
            // With no item set, the visibility of the label and the list is left as it was.
            if (SelectedLocationMenuItem != null)
            {
                noRecordFound.IsVisible = true;
                SelectedAnswersView.IsVisible = false;
                var objects = (new SQLiteDataStore()).GetTemperatureRecordCollectionById(SelectedLocationMenuItem.LocationId);
                if (objects != null && objects.Count() > 0)
                {
                    // Keeps only records whose ItemID matches; RecordNo values 1, 3, 2 end up
                    // listed as 3, 2, 1.
                    var choosenArticle = objects.Where(arg => arg.ItemID == SelectedLocationMenuItem.ItemId);
                    if (choosenArticle != null && choosenArticle.Count() > 0)
                    {
                        noRecordFound.IsVisible = false;
                        SelectedAnswersView.IsVisible = true;
                        var collection = new ObservableCollection<ItemTemperature>(choosenArticle.OrderByDescending(arg => arg.RecordNo));

                        // The same collection serves as both BindingContext and ItemsSource.
                        BindingContext = collection;
                        SelectedAnswersView.ItemsSource = collection;

                    }

                }
            }
            SelectedAnswersView.ItemSelected += (sender, e) =>
            {
                if (e.SelectedItem == null)
                {
                    return;
                }
                ((ListView)sender).SelectedItem = null;
            };
            SelectedAnswersView.ItemTapped += (sender, e) =>
            {
                if (e.Item == null)
                {
                    return;
                }
                ((ListView)sender).SelectedItem = null;
            };
        }

        /// <summary>
        /// Hides the whole overlay; its signature fits an event handler such as Button.Clicked.
        /// </summary>
        public void HideAction(object sender, EventArgs e)
        {
            IsVisible = false;

        }
        public void DispayQuestionRecordings()
        {
            if (SelectedQuestionItem != null)
            {
                noRecordFound.IsVisible = true;
                SelectedAnswersView.IsVisible = false;
                var objects = (new SQLiteDataStore()).GetChecklistResponseCollectionById(SelectedQuestionItem.CategoryId);
                if (objects != null && objects.Count() > 0)
                {
                    // Filters the category's responses down to this question, mirroring the
                    // location path.
                    var choosenArticle = objects.Where(arg => arg.QuestionId == SelectedQuestionItem.QuestionId);
                    if (choosenArticle != null && choosenArticle.Count() > 0)
                    {
                        noRecordFound.IsVisible = false;
                        SelectedAnswersView.IsVisible = true;
                        var collection = new ObservableCollection<CheckListResponse>(choosenArticle.OrderByDescending(arg => arg.RecordNo));
                        BindingContext = collection;
                        SelectedAnswersView.ItemsSource = collection;
                        SelectedAnswersView.ItemSelected += (sender, e) =>
                        {
                            ((ListView)sender).SelectedItem = null;
                        };
                    }
                }

            }
        }
    }
}
