/*
 * Shows a yes/no question as a list cell with three radio-style boxes (Yes, No, NA). Ticking one
 * unticks the other two, records the question's ids and the chosen value, and runs the matching
 * confirmation command on the QuestionViewModel in ParentBindingContext. When the view model
 * broadcasts "N/AValue" for the same ids, the label shows the localized text of the recorded
 * choice in that choice's colour.
 */
using System;
using Xamarin.Forms;
using HACCP.Core;

namespace HACCP
{
    public partial class YesOrNoQuestionLayout : ViewCell
    {
        private ViewCell viewCell;
        /// <summary>
        /// Set from the bound question on each tick and compared with sender.RecordResponse, so
        /// only the cell that started the confirmation updates its label.
        /// </summary>
        public long selectedCategory;
        public long selectedQuestion;

        /// <summary>
        /// Unlike the numeric layout, this property uses the default one-way binding.
        /// </summary>
        public static readonly BindableProperty ParentBindingContextProperty =
            BindableProperty.Create("ParentBindingContext", typeof(object), typeof(YesOrNoQuestionLayout));

        public object ParentBindingContext
        {
            get { return GetValue(ParentBindingContextProperty); }
            set { SetValue(ParentBindingContextProperty, value); }
        }

        /// <summary>
        /// Holds "Yes", "No" or "NA" after a tick and serves as both resource key and colour
        /// choice: No is red, Yes is green, and NA or the initial space is black.
        /// </summary>
        public string selectedValue = " ";
       
        public YesOrNoQuestionLayout()
        {
            InitializeComponent();

            YesCheckBox.CheckedChanged += YesCheckBox_Changed;
            NoCheckBox.CheckedChanged += NoCheckBox_Changed;
            NACheckBox.CheckedChanged += NACheckBox_Changed;
            // This single "N/AValue" message ends all three choices, so the label always reflects
            // selectedValue rather than a fixed NA text.
            MessagingCenter.Subscribe<QuestionViewModel, long>(this, "N/AValue", (sender, args) =>
            {
                try
                {
                    if (selectedCategory == sender.RecordResponse.CategoryId && selectedQuestion == sender.RecordResponse.QuestionId && selectedCategory == args)
                    {
                        testLabel.Text = HACCPUtil.GetResourceString(selectedValue);
                        if (selectedValue == "No")
                        {
                            testLabel.TextColor = Color.Red;
                        }
                        else if (selectedValue == "Yes")
                        {
                            testLabel.TextColor = Color.Green;
                        }
                        else
                        {
                            testLabel.TextColor = Color.Black;
                        }
                    }
                }
                catch (Exception ex)
                {
                    ex.Message.ToString(); ;
                }

            }, null);
        }

        /// <summary>
        /// The other boxes are unticked first; if that raises their CheckedChanged, their handlers
        /// see an unticked box and run no command.
        /// </summary>
        void NACheckBox_Changed(object sender, EventArgs<bool> e)
        {

            if (NACheckBox.Checked == true)
            {
                NoCheckBox.Checked = false;
                YesCheckBox.Checked = false;
                var cb = sender as CustomRadioButton;
                QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
                viewModel.ViewCellCurrent = cb.Parent.Parent.Parent.Parent as ViewCell;
                Question question = (HACCP.Core.Question)this.BindingContext;
                selectedCategory = question.CategoryId;
                selectedQuestion = question.QuestionId;
                this.selectedValue = "NA";
                viewModel.NAQuestionConfirmationCommand.Execute(this.BindingContext);
            }
        }

        /// <summary>
        /// Mirrors the Yes handler: it records "No" and runs NoQuestionConfirmationCommand.
        /// </summary>
        void NoCheckBox_Changed(object sender, EventArgs<bool> e)
        {
            if (NoCheckBox.Checked == true)
            {
                YesCheckBox.Checked = false;
                NACheckBox.Checked = false;
                QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
                Question question = (HACCP.Core.Question)this.BindingContext;
                selectedCategory = question.CategoryId;
                selectedQuestion = question.QuestionId;
                var cb = sender as CustomRadioButton;
                viewModel.ViewCellCurrent = cb.Parent.Parent.Parent.Parent as ViewCell;
                this.selectedValue = "No";
                viewModel.NoQuestionConfirmationCommand.Execute(this.BindingContext);

            }
        }

        /// <summary>
        /// The ids and selectedValue are set before the command runs, so they are in place when the
        /// view model's reply arrives.
        /// </summary>
        void YesCheckBox_Changed(object sender, EventArgs<bool> e)
        {
            if (YesCheckBox.Checked == true)
            {
                NoCheckBox.Checked = false;
                NACheckBox.Checked = false;
                QuestionViewModel viewModel = (QuestionViewModel)this.ParentBindingContext;
                Question question = (HACCP.Core.Question)this.BindingContext;
                selectedCategory = question.CategoryId;
                selectedQuestion = question.QuestionId;
                var cb = sender as CustomRadioButton;
                viewModel.ViewCellCurrent = cb.Parent.Parent.Parent.Parent as ViewCell;
                this.selectedValue = "Yes";
                viewModel.YesQuestionConfirmationCommand.Execute(this.BindingContext);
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
    }
}
