/*
 * A list cell for a question that is answered through a "notify eye" image. Tapping the image
 * points the view model at this cell, runs its command and then records which category and
 * question the cell acted on. Every cell subscribes to the same MessagingCenter messages, and a
 * handler changes testLabel only when the stored ids match the sender's RecordResponse. A
 * "NotifyEye" answer is shown with its unit and coloured against Min and Max, and "ResizeCell"
 * forces a size update. ParentBindingContext must hold the QuestionViewModel before any tap or
 * message, because every handler casts it.
 */
using System;
using Xamarin.Forms;
using HACCP.Core;
using System.Runtime.CompilerServices;
using System.Linq;
using Xamarin.Forms.Xaml;

namespace HACCP
{
	public partial class NotifyQuestionLayout : ViewCell
    {
        /// <summary>
        /// The generic overload gives a null default and one-way binding.
        /// </summary>
        public static BindableProperty ParentBindingContextProperty =
            BindableProperty.Create<NotifyQuestionLayout, object>(p => p.ParentBindingContext, default(object));

        public object ParentBindingContext
        {
            get { return GetValue(ParentBindingContextProperty); }
            set { SetValue(ParentBindingContextProperty, value); }
        }

        /// <summary>
        /// ResizeCell resizes only while this is non-null.
        /// </summary>
        ViewCell viewCell;

        /// <summary>
        /// Both ids start at 0 and are set only by the eye tap and the N/A handler. Until one of
        /// those runs, a message matches only a RecordResponse whose ids are 0.
        /// </summary>
        public long selectedCategory = 0;
        public long selectedQuestion = 0;
        public NotifyQuestionLayout()
        {
            InitializeComponent();
            // The cell keeps a reference to itself, so viewCell is non-null from here on and the
            // ResizeCell check passes on that count.
            viewCell = this;
            #region NACheckBox Clicked
            NACheckBox.CheckedChanged += NACheckBox_Changed;
            #endregion
            #region NotifyEyeTabImage
            var notifyEyeAction = new TapGestureRecognizer();
            notifyEyeAction.Tapped += (s, e) =>
            {
                // This is a direct cast, so a ParentBindingContext of another type throws here. A
                // null one makes the next line throw.
                var viewModel = (QuestionViewModel)ParentBindingContext;
                // Climbs exactly four levels from the image to the enclosing ViewCell.
                viewModel.ViewCellCurrent = (((notifyImage.Parent).Parent).Parent).Parent as ViewCell;
                viewModel.NotifyEYECommand.Execute(this.BindingContext);
                var item = (Question)this.BindingContext;
                // This runs after the command, so it sees whatever state the command left.
                viewModel.showPreservedAnswer();
                // The ids are stored after the command runs. A NotifyEye message sent during the
                // command is matched against the ids from the previous action.
                selectedCategory = item.CategoryId;
                selectedQuestion = item.QuestionId;
            };

            notifyImage.GestureRecognizers.Add(notifyEyeAction);
            #endregion
            #region Subscribe N/A
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "N/AValue", (sender, args) =>
            {
                try
                {
                    // The long payload is a category id. It has to equal selectedCategory as well
                    // as match both RecordResponse ids. Here only the label's text and colour
                    // change; RecordResponse is not written.
                    if (selectedCategory == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.CategoryId && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId && selectedCategory == args)
                    {
                        testLabel.Text = HACCPUtil.GetResourceString("NA");
                        testLabel.TextColor = Color.Black;
                    }
                }
                catch (Exception ex)
                {
                    // Any exception, such as a null RecordResponse, is caught and dropped.
                    // testLabel keeps whatever was set before the failure.
                    string error;
                    error = ex.Message;
                }
            });
            #endregion
            #region Subscribe to Notify Eye Answer
            MessagingCenter.Subscribe<QuestionViewModel, string>(this, "NotifyEye", (sender, args) =>
            {
                try
                {
                    // Unlike N/AValue, this checks both ids only; the string payload is the answer
                    // itself.
                    if (selectedCategory == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.CategoryId && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId)
                    {
                        int tempScale = HaccpAppSettings.SharedInstance.DeviceSettings.TempScale == 0 ? 0 : 1;
                        var umpScale = tempScale == 0 ? "°F" : "°C";
                        // An empty answer gives an empty label with no unit.
                        testLabel.Text = string.IsNullOrEmpty(args) ? string.Empty : args + umpScale;

                        var viewModel = (QuestionViewModel)ParentBindingContext;
                        double min = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Min);
                        double max = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Max);

                        // Same conversion as the probe path: for Celsius, limits held in
                        // Fahrenheit are converted and rounded, e.g. 41 becomes 5.
                        if (tempScale == 1)
                        {
                            min = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(min));
                            max = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(max));
                        }

                        // Below min is blue, above max is red, and anything inside the inclusive
                        // range is green. With Fahrenheit limits of 41 and 135, an answer of "140"
                        // is red and "41" is green. Black needs every comparison to be false,
                        // which for doubles happens only with NaN.
                        if (HACCPUtil.ConvertToDouble(args) < min)
                        {
                            testLabel.TextColor = Color.Blue;
                        }
                        else if (HACCPUtil.ConvertToDouble(args) > max)
                        {
                            testLabel.TextColor = Color.Red;
                        }
                        else if (HACCPUtil.ConvertToDouble(args) >= min && HACCPUtil.ConvertToDouble(args) <= max)
                        {
                            testLabel.TextColor = Color.Green;

                        }
                        else
                        {
                            testLabel.TextColor = Color.Black;
                        }

                        // A recorded answer clears N/A. The checkbox handler ignores unchecking,
                        // so this raises no confirmation.
                        this.NACheckBox.Checked = false;
                    }

                }
                catch (Exception ex)
                {
                    string error;
                    error = ex.Message;
                }

            });
            #endregion

            // The bool payload is never read.
            MessagingCenter.Subscribe<QuestionViewModel, bool>(this, "ResizeCell", (sender, args) =>
                                                               {
                // Resizes only on iOS and matches on question id alone.
                if (Device.RuntimePlatform == Device.iOS && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId && viewCell != null)
                {
                    this.viewCell.ForceUpdateSize();
                }
            });
        }
        public void ShowAllClicked(object sender, EventArgs e)
        {
            var viewModel = (QuestionViewModel)ParentBindingContext;
            // sender must be a HACCPCustomButton. The question comes from the button's
            // BindingContext, while the command receives this cell's.
            var question = ((HACCPCustomButton)sender).BindingContext as Question;
            viewModel.question = question;
            viewModel.ShowAllItems.Execute(this.BindingContext);
        }
        void NACheckBox_Changed(object sender, EventArgs<bool> e)
        {
            // Only checking acts. The Checked = false set by the NotifyEye handler passes through
            // here and does nothing.
            if (NACheckBox.Checked)
            {
                var viewModel = (QuestionViewModel)ParentBindingContext;
                var item = (Question)this.BindingContext;
                selectedCategory = item.CategoryId;
                selectedQuestion = item.QuestionId;
                // The Checked setter passes the checkbox itself as sender, so this cast succeeds
                // for events raised that way.
                var checkBox = sender as CustomRadioButton;
                // Climbs from the checkbox itself rather than from the image, so it depends on the
                // checkbox's own nesting depth.
                viewModel.ViewCellCurrent = (((checkBox.Parent).Parent).Parent).Parent as ViewCell;
                viewModel.NAQuestionConfirmationCommand.Execute(this.BindingContext);
            }

        }
	}
}
