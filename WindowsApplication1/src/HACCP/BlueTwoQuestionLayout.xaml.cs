/*
 * Shows a question cell where a temperature is recorded by Bluetooth probe, typed in by hand, or
 * marked N/A. Taps on the Bluetooth and toggle images and checks of the N/A checkbox run commands
 * on the QuestionViewModel held in ParentBindingContext, passing the cell's Question. They also
 * store that question's ids in selectedCategory and selectedQuestion. MessagingCenter messages
 * "TempValue", "N/AValue" and "NumericValue" from the view model are shown only when the ids match
 * its RecordResponse, so only the cell that started the action updates testLabel. The label turns
 * blue below Min, red above Max and green in range.
 */
using System;
using Xamarin.Forms;
using HACCP.Core;
using System.Runtime.CompilerServices;

namespace HACCP
{
	public partial class BlueTwoQuestionLayout : ViewCell
    {
        /// <summary>
        /// TwoWay bindable property with a null default. Every handler casts it straight to
        /// QuestionViewModel, so it must be bound before the user taps anything.
        /// </summary>
        public static BindableProperty ParentBindingContextProperty =
            BindableProperty.Create("ParentBindingContext", typeof(object), typeof(BlueTwoQuestionLayout),
            null, BindingMode.TwoWay, propertyChanged: null);

        public object ParentBindingContext
        {
            get { return GetValue(ParentBindingContextProperty); }
            set { SetValue(ParentBindingContextProperty, value); }
        }
        protected IPage Page;
        ViewCell viewCell;
        QuestionViewModel viewmodelMain;
        /// <summary>
        /// Ids of the question this cell last acted on; they stay 0 until a Bluetooth tap, an entry
        /// unfocus or an N/A check sets them, and every subscriber below compares them with the
        /// sender's RecordResponse.
        /// </summary>
        public long selectedCategory = 0;
        public long selectedQuestion = 0;
        /// <summary>
        /// Last manual text captured on unfocus; while it is empty a "NumericValue" message is
        /// ignored, and it is cleared again once shown.
        /// </summary>
        public string selectedNumeric = string.Empty;
		public BlueTwoQuestionLayout()
        {
            InitializeComponent();

            #region BluetoothTabImageClicked
            var bluetoothAction = new TapGestureRecognizer();
            bluetoothAction.Tapped += (s, e) =>
            {
                // Dropping any pending manual text here stops a later "NumericValue" message from
                // showing a typed value after the Bluetooth path was chosen.
                this.selectedNumeric = string.Empty;
                var viewModel = (QuestionViewModel)ParentBindingContext;
                viewmodelMain = viewModel;
                var item = (Question)this.BindingContext;
                // A multi-option question whose SelectedItem still reads "select" (any letter
                // case) needs an option first, so the alert runs and the ids are not recorded.
                if (item.SelectedItem.ToLower() == "select" && item.HasMultipleOptions == true)
                {
                    viewModel.ShowAlertForMultipleOptions.Execute(this.BindingContext);
                    return;
                }
                selectedCategory = item.CategoryId;
                selectedQuestion = item.QuestionId;
                // The fourth ancestor of bluetoothImage is taken as the cell, so this depends on
                // the XAML nesting depth; a different depth makes the cast give null.
                viewModel.ViewCellCurrent = (((bluetoothImage.Parent).Parent).Parent).Parent as ViewCell;
                viewModel.BluetoothQuestionCommand.Execute(this.BindingContext);
                // Once the probe is connected and streaming, the manual entry is hidden so only
                // one input is open.
                if (viewModel.isBlueToothConnected && viewModel.isALreadySubscribed && item.QuestionsNumericEntryVisible)
                {
                    item.QuestionsNumericEntryVisible = false;
                }
            };
            bluetoothImage.GestureRecognizers.Add(bluetoothAction);
            #endregion
            #region ToggleatedTabImageClicked
            var clickTapped = new TapGestureRecognizer();
            clickTapped.Tapped += (s, e) =>
            {
                var viewModel = (QuestionViewModel)ParentBindingContext;
                var item = (Question)this.BindingContext;
                viewModel.ViewCellCurrent = (((bluetoothImage.Parent).Parent).Parent).Parent as ViewCell;
                // A device setting of 0 turns manual entry off; this check runs before the
                // multi-option check, so its alert wins.
                if (HaccpAppSettings.SharedInstance.DeviceSettings.AllowManualTemp == 0)
                {
                    viewModel.ShowAlertForIsAllowed.Execute(this.BindingContext);
                    return;
                }
                if (item.SelectedItem.ToLower() == "select" && item.HasMultipleOptions == true)
                {
                    viewModel.ShowAlertForMultipleOptions.Execute(this.BindingContext);
                    return;
                }
                // A second tap on an open entry just closes it and skips the steps below.
                if (item.QuestionsNumericEntryVisible)
                {
                    item.QuestionsNumericEntryVisible = false;
                    return;
                }
                else
                {
                    item.QuestionsNumericEntryVisible = true;
                }
                // Keeps one manual entry open across the list by closing the one the view model
                // remembers and remembering this question instead; both branches end with this
                // item remembered.
                if (viewModel.PreviousselectedQuestion != null && viewModel.PreviousselectedQuestion != item)
                {
                    viewModel.PreviousselectedQuestion.QuestionsNumericEntryVisible = false;
                    viewModel.PreviousselectedQuestion = item;
                }
                else
                {
                    viewModel.PreviousselectedQuestion = item;
                }
                // An active Bluetooth stream is stopped when switching to manual entry: the
                // preserved answer is restored, the data is unsubscribed and the flag cleared, and
                // the remembered question becomes BluetoothQuestion instead of this item.
                if (viewModel.isALreadySubscribed)
                {
                    viewModel.PreviousselectedQuestion = viewModel.BluetoothQuestion;
                    item.SelectedImage = "recordtemperature.png";
                    viewModel.showPreservedAnswer();
                    viewModel.unSubscribeBluetoothData();
                    viewModel.isALreadySubscribed = false;
                }
                // Unchecking raises CheckedChanged, but NACheckBox_Changed acts only on a checked
                // box, so no N/A command runs.
                if (NACheckBox.Checked)
                {
                    NACheckBox.Checked = false;
                }
            };
            toggleImage.GestureRecognizers.Add(clickTapped);
            #endregion

            NACheckBox.CheckedChanged += NACheckBox_Changed;
            this.numericValueEntry.TextChanged += OnTextChanged;
            // Commits a typed value when the entry loses focus: it is copied to the view model and
            // selectedNumeric, the ids are recorded, and the numeric command runs.
            this.numericValueEntry.Unfocused += (sender, e) =>
            {
                if (!e.IsFocused)
                {
                    var num = ((HACCPEntry)sender).Text;
                    var viewModel = (QuestionViewModel)ParentBindingContext;
                    viewModel.manualEntryValue = num;
                    // Null text leaves the previous selectedNumeric in place rather than clearing
                    // it.
                    if (num != null)
                    {
                        this.selectedNumeric = num;
                    }
                    var item = (Question)this.BindingContext;
                    selectedCategory = item.CategoryId;
                    selectedQuestion = item.QuestionId;
                    viewModel.NumericQuestionCommand.Execute(this.BindingContext);
                }
            };

            #region BluetoothCurrentTemp
            // Subscribing Bluetooth Temp Value
            MessagingCenter.Subscribe<QuestionViewModel, string>(this, "TempValue", (sender, args) =>
                                                                 {
                try
                {
                    if (selectedCategory == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.CategoryId && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId)
                    {
                        testLabel.Text = args.ToString();

                        // A reading such as "38.5°F" splits into "38.5" and "F". An empty number
                        // part is shown in testLabel but is neither stored
                        // nor coloured.
                        string[] bluetoothTempVal = args.ToString().Split('°');

                        // Text without a '°' splits into one part, so it is shown but leaves the
                        // colour and DisplayRecordedTempText unchanged.
                        if (bluetoothTempVal != null && bluetoothTempVal.Length > 1 && bluetoothTempVal[0].Length > 0)
                        {
                            testLabel.Text = args.ToString();
                            ((HACCP.Core.QuestionViewModel)sender).RecordResponse.DisplayRecordedTempText = args;
                            // Scale 0 is Fahrenheit and anything else Celsius. Min and Max are
                            // converted only for Celsius and then rounded. For example Min 41 and
                            // Max 135 become 5 and 57, so a reading of 57.1 is coloured red.
                            int tempScale = HaccpAppSettings.SharedInstance.DeviceSettings.TempScale == 0 ? 0 : 1;
                            double min = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Min);
                            double max = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Max);

                            if (tempScale == 1)
                            {
                                min = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(min));
                                max = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(max));
                            }
                            if (HACCPUtil.ConvertToDouble(bluetoothTempVal[0]) < min)
                            {
                                testLabel.TextColor = Color.Blue;
                            }
                            else if (HACCPUtil.ConvertToDouble(bluetoothTempVal[0]) > max)
                            {
                                testLabel.TextColor = Color.Red;
                            }
                            else if (HACCPUtil.ConvertToDouble(bluetoothTempVal[0]) >= min && HACCPUtil.ConvertToDouble(bluetoothTempVal[0]) <= max)
                            {
                                testLabel.TextColor = Color.Green;
                            }
                            else
                            {
                                testLabel.TextColor = Color.Black;
                            }
                        }
                    }
                }

                        catch (Exception ex)
                {
                    // Any exception, such as a sender that is not a QuestionViewModel, is caught
                    // and dropped, leaving the label as far as it got.
                    string error;
                    error = ex.Message;
                }
            });

            // Subscribing To Show N/A if N/A Check Box is Selected
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "N/AValue", (sender, args) =>
            {
                try
                {
                    // The message value must also equal the stored category id, on top of matching
                    // both RecordResponse ids.
                    if (selectedCategory == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.CategoryId && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId && selectedCategory == args)
                    {
                        testLabel.Text = HACCPUtil.GetResourceString("NA");
                        ((HACCP.Core.QuestionViewModel)sender).RecordResponse.DisplayRecordedTempText = "NA";
                        // Clears any typed text so a stale manual value is not shown next to N/A.
                        this.numericValueEntry.Text = string.Empty;
                        testLabel.TextColor = Color.Black;
                        ((HACCP.Core.QuestionViewModel)sender).RecordResponse.SelectedImage = "recordtemperature.png";
                    }
                }
                catch (Exception ex)
                {
                    string error;
                    error = ex.Message;
                }
            });

            // Subscribing To Show Numeric Value Enterd By User
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "NumericValue", (sender, args) =>
            {
                try
                {
                    if (selectedCategory == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.CategoryId && selectedQuestion == ((HACCP.Core.QuestionViewModel)sender).RecordResponse.QuestionId && selectedCategory == args)
                    {
                        // Without a pending manual value the message changes nothing, even when
                        // the ids match.
                        if (selectedNumeric.Length > 0)
                        {
                            // Uses the same scale rule as the Bluetooth handler, and adds the unit
                            // to the label only.
                            int tempScale = HaccpAppSettings.SharedInstance.DeviceSettings.TempScale == 0 ? 0 : 1;
                            var unitScale = tempScale == 0 ? "°F" : "°C";

                            double min = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Min);
                            double max = HACCPUtil.ConvertToDouble(((HACCP.Core.QuestionViewModel)sender).RecordResponse.Max);

                            if (tempScale == 1)
                            {
                                min = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(min));
                                max = Math.Round(HACCPUtil.ConvertFahrenheitToCelsius(max));
                            }

                            // For example, entry "40" on the Fahrenheit scale shows "40°F", while
                            // DisplayRecordedTempText stores plain "40".
                            testLabel.Text = this.numericValueEntry.Text + unitScale;
                            ((HACCP.Core.QuestionViewModel)sender).RecordResponse.DisplayRecordedTempText = this.numericValueEntry.Text;
                            if (HACCPUtil.ConvertToDouble(this.numericValueEntry.Text) < min)
                            {
                                testLabel.TextColor = Color.Blue;
                            }
                            else if (HACCPUtil.ConvertToDouble(this.numericValueEntry.Text) > max)
                            {
                                testLabel.TextColor = Color.Red;
                            }
                            else if (HACCPUtil.ConvertToDouble(this.numericValueEntry.Text) >= min && HACCPUtil.ConvertToDouble(this.numericValueEntry.Text) <= max)
                            {
                                testLabel.TextColor = Color.Green;
                            }
                            else
                            {
                                testLabel.TextColor = Color.Black;
                            }
                            // Clearing the entry and selectedNumeric after display means a
                            // repeated message cannot redraw or recolour the label.
                            this.numericValueEntry.Text = string.Empty;
                            ((HACCP.Core.QuestionViewModel)sender).RecordResponse.SelectedImage = "recordtemperature.png";
                            selectedNumeric = string.Empty;
                        }
                    }
                }
                catch (Exception ex)
                {
                    string error;
                    error = ex.Message;
                }
            });
            #endregion
        }

        /// <summary>
        /// Normalises text that parses as the integer zero: "000" or "-0" becomes "0". Setting Text
        /// raises TextChanged again, which settles because "0" maps to itself. Text such as "12" is
        /// left alone. Text such as "0.5" or a number too large for an int throws inside
        /// Convert.ToInt32, and the catch keeps it unchanged.
        /// </summary>
        void OnTextChanged(object sender, EventArgs e)
        {
            var entry = sender as HACCPEntry;
            var text = entry.Text;
            try
            {
                if (text != null && text.Length > 0 && Convert.ToInt32(text) == 0)
                {
                    entry.Text = Convert.ToInt32(text).ToString();
                }
            }
            catch(Exception ex)
            {
                string error;
                error = ex.Message;
            }
        }
        /// <summary>
        /// Only a check acts: it records the ids, closes an open manual entry and asks for N/A
        /// confirmation. The "N/AValue" subscriber then updates the label when the ids match.
        /// </summary>
        void NACheckBox_Changed(object sender, EventArgs<bool> e)
        {
            if (NACheckBox.Checked)
            {
                var viewModel = (QuestionViewModel)ParentBindingContext;
                var item = (Question)this.BindingContext;
                selectedCategory = item.CategoryId;
                selectedQuestion = item.QuestionId;
                viewModel.ViewCellCurrent = (((bluetoothImage.Parent).Parent).Parent).Parent as ViewCell;
                if (item.QuestionsNumericEntryVisible)
                {
                    item.QuestionsNumericEntryVisible = false;
                }
                viewModel.NAQuestionConfirmationCommand.Execute(this.BindingContext);
            }

        }
        /// <summary>
        /// The question comes from the tapped button's own BindingContext and is stored on the view
        /// model before the command runs. The command itself receives the cell's BindingContext.
        /// </summary>
        public void ShowAllClicked(object sender, EventArgs e)
        {
            var viewModel = (QuestionViewModel)ParentBindingContext;
            var question = ((HACCPCustomButton)sender).BindingContext as Question;
            viewModel.question = question;
            viewModel.ShowAllItems.Execute(this.BindingContext);
        }

        /// <summary>
        /// Same flow as ShowAllClicked, but sender must be a Button and the options command runs
        /// instead.
        /// </summary>
        public void ShowItemsClicked(object sender, EventArgs e)
        {
            var viewModel = (QuestionViewModel)ParentBindingContext;
            var question = ((Button)sender).BindingContext as Question;
            viewModel.question = question;
            viewModel.ShowOptionsCommand.Execute(this.BindingContext);
        }
	}
}
