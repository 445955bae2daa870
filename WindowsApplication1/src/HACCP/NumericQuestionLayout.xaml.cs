/*
 * Shows one numeric question as a list cell and passes taps, typed values and N/A choices to the
 * QuestionViewModel held in ParentBindingContext; the question itself comes from BindingContext.
 * Tapping the toggle image shows or hides the numeric entry, and opening it hides the entry of the
 * previously opened question. Leaving the entry records the value and the question's category and
 * question ids, then runs NumericQuestionCommand. The view model answers through MessagingCenter
 * with "NumericValue" or "N/AValue", and this cell updates its label only when the message carries
 * those stored ids. "ResizeCell" forces a size update on iOS.
 */
using System;
using Xamarin.Forms;
using HACCP.Core;

namespace HACCP
{
    public partial class NumericQuestionLayout : ViewCell
    {
        /// <summary>
        /// Holds this cell so the ResizeCell handler can call ForceUpdateSize on it.
        /// </summary>
        private ViewCell viewCell;
        protected IPage Page;
        /// <summary>
        /// These ids are captured when a value is committed or N/A is ticked, and stay 0 until
        /// then; the message handlers compare them with sender.RecordResponse so that only the cell
        /// that started the action reacts.
        /// </summary>
        public long selectedCategory;
        public long selectedQuestion;

        /// <summary>
        /// A two-way bindable property carrying the page's view model; every handler casts it to
        /// QuestionViewModel, so it must be set before the user interacts with the cell.
        /// </summary>
        public static readonly BindableProperty ParentBindingContextProperty =
            BindableProperty.Create("ParentBindingContext", typeof(object), typeof(NumericQuestionLayout), null, BindingMode.TwoWay, null, null);

        public object ParentBindingContext
        {
            get { return GetValue(ParentBindingContextProperty); }
            set { SetValue(ParentBindingContextProperty, value); }
        }

        /// <summary>
        /// The last non-null text committed on unfocus; the NumericValue handler ignores messages
        /// while this is empty and empties it again after use.
        /// </summary>
        public string selectedNumeric = string.Empty;
       
        public NumericQuestionLayout()
        {
            InitializeComponent();
            viewCell = this;

            var toggleImageGesture = new TapGestureRecognizer();
            toggleImageGesture.Tapped += (s, e) =>
            {
                QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
                // The fourth ancestor of the tapped image is taken as the containing ViewCell; if
                // the XAML nesting changes, the view model receives null.
                viewModel.ViewCellCurrent = toggleImage.Parent.Parent.Parent.Parent as ViewCell;
                Question question = (HACCP.Core.Question)this.BindingContext;
                // A setting of 0 means manual entry is not allowed, so only an alert is shown; a
                // multi-option question still on "select" also gets an alert instead of opening
                // the entry.
                if (HaccpAppSettings.SharedInstance.DeviceSettings.AllowManualTemp == 0)
                {
                    viewModel.ShowAlertForIsAllowed.Execute(this.BindingContext);
                    return;
                }

                else if (question.SelectedItem.ToLower() == "select" && question.HasMultipleOptions)
                {
                    viewModel.ShowAlertForMultipleOptions.Execute(this.BindingContext);
                    return;
                }
                // While the view model is subscribed to Bluetooth readings, the subscription is
                // dropped and the preserved answer shown before manual entry takes over; the flag
                // is reset so this happens once.
                if (viewModel.isALreadySubscribed)
                {
                    viewModel.BluetoothQuestion.RecentAnswer = viewModel.BluetoothQuestion.RecentAnswer;
                    viewModel.BluetoothQuestion.SelectedImage = "recordtemperature.png";
                    viewModel.unSubscribeBluetoothData();
                    viewModel.showPreservedAnswer();
                    viewModel.isALreadySubscribed = false;

                }
                if (question.QuestionsNumericEntryVisible)
                {
                    question.QuestionsNumericEntryVisible = false;
                }
                else
                {
                    question.QuestionsNumericEntryVisible = true;
                    // Opening a different question hides the entry of the one opened before and
                    // makes this question the new reference; reopening the same question only
                    // stores it again.
                    if (viewModel.PreviousselectedQuestion != null && (viewModel.PreviousselectedQuestion != question))
                    {
                        viewModel.PreviousselectedQuestion.QuestionsNumericEntryVisible = false;
                        viewModel.PreviousselectedQuestion = question;
                    }
                    else
                    {
                        viewModel.PreviousselectedQuestion = question;                     
                    }
                  
                }
                // Toggling manual entry clears an N/A tick, so a value and N/A are not both shown
                // as chosen.
                if (NACheckBox.Checked == true)
                {
                    NACheckBox.Checked = false;
                }
            };
            toggleImage.GestureRecognizers.Add(toggleImageGesture);

            // OnTextChanged normalises all-zero input as it is typed.
            numericValueEntry.TextChanged += OnTextChanged;

            // The value is stored on the view model even when null, but selectedNumeric keeps its
            // old value in that case.
            numericValueEntry.Unfocused += (sender, e) =>
            {
                if (!e.IsFocused)
                {
                    var item = ((HACCPEntry)sender).Text;
                    QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;

                    viewModel.manualEntryValue = item;
                    if(item != null)
                    { 
                        selectedNumeric = item;
                    }
                    Question question = (HACCP.Core.Question)this.BindingContext;
                    selectedCategory = question.CategoryId;
                    selectedQuestion = question.QuestionId;
                    viewModel.NumericQuestionCommand.Execute(this.BindingContext);
                }
            };

            NACheckBox.CheckedChanged += NACheckBox_Changed;
          
            // When the ids match and the message argument equals the category id, the label shows
            // the localized NA text in black and the entry is cleared.
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "N/AValue", (sender, args) =>
            {
                try
                {
                    if (selectedCategory == sender.RecordResponse.CategoryId && selectedQuestion == sender.RecordResponse.QuestionId && selectedCategory == args)
                    {
                        testLabel.Text = HACCPUtil.GetResourceString("NA");
                        testLabel.TextColor = Color.Black;
                        numericValueEntry.Text = string.Empty;
                    }
                }
                catch (Exception ex)
                {
                    ex.Message.ToString(); ;
                }

            }, null);


            // The label gets the typed text coloured against the response range: with Min 0 and
            // Max 5, an entry of -1 is blue, 7 is red and 3 is green. The entry is then cleared
            // and hidden, and selectedNumeric is reset so a repeated message changes nothing.
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "NumericValue", (sender, args) =>
            {
                try
                {
                    if (selectedCategory == sender.RecordResponse.CategoryId && selectedQuestion == sender.RecordResponse.QuestionId && selectedCategory == args && this.selectedNumeric.Length >  0)
                    {
                        testLabel.Text = numericValueEntry.Text;


                        double MinValue = HACCPUtil.ConvertToDouble(sender.RecordResponse.Min);
                        double MaxValue = HACCPUtil.ConvertToDouble(sender.RecordResponse.Max);
                        double DefaultValue = HaccpAppSettings.SharedInstance.DeviceSettings.TempScale;

                        if (HACCPUtil.ConvertToDouble(numericValueEntry.Text) < MinValue)
                        {
                            testLabel.TextColor = Color.Blue;
                        }
                        else if (HACCPUtil.ConvertToDouble(numericValueEntry.Text) > MaxValue)
                        {
                            testLabel.TextColor = Color.Red;
                        }
                        else if ((HACCPUtil.ConvertToDouble(numericValueEntry.Text) >= MinValue && HACCPUtil.ConvertToDouble(numericValueEntry.Text) <= MaxValue))
                        {
                            testLabel.TextColor = Color.Green;
                        }
                        else
                        {
                            testLabel.TextColor = Color.Black;
                        }
                        numericValueEntry.Text = string.Empty;
                        sender.question.QuestionsNumericEntryVisible = false;
                        selectedNumeric = string.Empty;
                    }
                }
                catch (Exception ex)
                {
                    ex.Message.ToString(); ;
                }

            }, null);

            // Only on iOS, and only for the cell whose stored question id matches the response,
            // the cell is re-measured after its content changes height.
            MessagingCenter.Subscribe<QuestionViewModel, bool>(this, "ResizeCell", (sender, args) =>
            {
                if (Device.RuntimePlatform == "iOS")
                {
                    if (selectedQuestion == sender.RecordResponse.QuestionId && viewCell != null)
                    {
                        viewCell.ForceUpdateSize();
                    }
                }
            }, null);
        }

        /// <summary>
        /// Acts only when the box becomes ticked: it records the ids the N/AValue handler checks,
        /// hides the numeric entry and asks the view model to confirm N/A. Unticking does nothing.
        /// </summary>
        void NACheckBox_Changed(object sender, EventArgs<bool> e)
        {
            if (NACheckBox.Checked == true)
            {
                QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
                Question question = (HACCP.Core.Question)this.BindingContext;
                selectedCategory = question.CategoryId;
                selectedQuestion = question.QuestionId;

                var cb = sender as CustomRadioButton;
                viewModel.ViewCellCurrent = cb.Parent.Parent.Parent.Parent as ViewCell;
                if (question.QuestionsNumericEntryVisible)
                {
                    question.QuestionsNumericEntryVisible = false;
                }
                viewModel.NAQuestionConfirmationCommand.Execute(this.BindingContext);
             }
        }

        /// <summary>
        /// Any integer text equal to zero collapses to "0", so "000" or "-0" becomes "0". Text that
        /// Convert.ToInt32 cannot parse, such as "1.5", throws and is left unchanged.
        /// </summary>
        void OnTextChanged(object sender, EventArgs e)
        {
            var entry = sender as Entry;
            string tempText = entry.Text;
            try
            {
                if (tempText != null && tempText.Length > 0 && Convert.ToInt32(tempText) == 0)
                {
                    entry.Text = "0";
                }
            }
            catch (Exception ex)
            {
                ex.Message.ToString(); ;
            }
        }

        /// <summary>
        /// The clicked button's question is stored on the view model before ShowAllItems runs, so
        /// the command works on that question.
        /// </summary>
        public void ShowAllClicked(object sender, EventArgs e)
        {
            QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
            var question = ((HACCPCustomButton)sender).BindingContext as Question;
            viewModel.question = question;
            viewModel.ShowAllItems.Execute(this.BindingContext);
        }

        /// <summary>
        /// Same hand-off as ShowAllClicked, but it opens the option list through
        /// ShowOptionsCommand.
        /// </summary>
        public void ShowItemsClicked(object sender, EventArgs e)
        {
            QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
            var question = ((Button)sender).BindingContext as Question;
            viewModel.question = question;
            viewModel.ShowOptionsCommand.Execute(this.BindingContext);
        }
    }
}
