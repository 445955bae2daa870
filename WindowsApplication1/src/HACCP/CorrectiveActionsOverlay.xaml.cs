/*
 * Lets the user pick a corrective action for the bound question from a list, or type one into an
 * entry revealed by a checkbox. Both paths store the choice in the view model's
 * SelectedCorrectiveAction, hide the options, and reset the checkbox and entry. Most paths also
 * run SaveCommand. The checkbox's image name doubles as its checked state.
 */
using System;
using HACCP.Core;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace HACCP
{
    [XamlFilePath("Controls\\CorrectiveActionsOverlay.xaml")]
    public partial class CorrectiveActionsOverlay : ContentView
    {
        /// <summary>
        /// Re-read from BindingContext at the start of each handler.
        /// </summary>
        QuestionViewModel _viewModel;
        public CorrectiveActionsOverlay()
        {
            InitializeComponent();

            correctiveActionList.ItemSelected += (sender, e) =>
            {
                _viewModel = (QuestionViewModel)BindingContext;
                if (correctiveActionList.SelectedItem == null)
                {
                    return;
                }

                var correctiveAction = ((CorrectiveAction)e.SelectedItem).CorrActionName;
                if (!string.IsNullOrEmpty(_viewModel.Answer))
                {
                    // Out of range means "No" on a yes/no question, or a number below Min or above
                    // Max; with Min 0, Max 5 and an answer of 7, this branch runs.
                    if ((_viewModel.IsYesNo && _viewModel.Answer == "No") || (!_viewModel.IsYesNo &&((HACCPUtil.ConvertToDouble(_viewModel.Answer) < HACCPUtil.ConvertToDouble(_viewModel.RecordResponse.Min)) || (HACCPUtil.ConvertToDouble(_viewModel.Answer) > HACCPUtil.ConvertToDouble(_viewModel.RecordResponse.Max)))))
                    {
                     
                        // While the answer is out of range, picking "None" stores and saves
                        // nothing.
                        if (correctiveAction != "None")
                        {
                            _viewModel.SelectedCorrectiveAction = correctiveAction;
                            _viewModel.IsCorrctiveOptionsVisible = false;
                            OtherCheckBox.Image = (FileImageSource)"checkboxborder";
                            OtherEntry.IsVisible = false;
                            OtherEntry.Text = string.Empty;
                            _viewModel.SaveCommand.Execute(null);
                           
                        }
                    }
                    else
                    {
                        _viewModel.SelectedCorrectiveAction = correctiveAction;
                        _viewModel.IsCorrctiveOptionsVisible = false;
                        OtherCheckBox.Image = (FileImageSource)"checkboxborder";
                        OtherEntry.IsVisible = false;
                        OtherEntry.Text = string.Empty;
                        _viewModel.SaveCommand.Execute(null);
                    }
                }
                else
                {
                    // With no answer yet, the choice is stored but SaveCommand is not run.
                    _viewModel.SelectedCorrectiveAction = correctiveAction;
                    _viewModel.IsCorrctiveOptionsVisible = false;
                    OtherCheckBox.Image = (FileImageSource)"checkboxborder";
                    OtherEntry.IsVisible = false;
                    OtherEntry.Text = string.Empty;
                }
                // Clearing lets the same row be picked again; the ItemSelected that follows with a
                // null item is ignored by the check above.
                correctiveActionList.SelectedItem = null;

            };

            // Commits typed text when the entry loses focus; null or empty text leaves everything
            // as it was.
            OtherEntry.Unfocused += (object sender, FocusEventArgs e) => {
                _viewModel = (QuestionViewModel)BindingContext;
                if (OtherEntry.Text != null && OtherEntry.Text != string.Empty)
                {
                    _viewModel.SelectedCorrectiveAction = OtherEntry.Text;
                    _viewModel.IsCorrctiveOptionsVisible = false;
                    OtherCheckBox.Image = (FileImageSource)"checkboxborder";
                    OtherEntry.IsVisible = false;
                    OtherEntry.Text = string.Empty;
                    _viewModel.SaveCommand.Execute(null);
                }


            };
           
        }
       
        /// <summary>
        /// Flips between the "checkboxborder" and "checkbox" images, showing the entry only when
        /// checked.
        /// </summary>
        void OtherCheckbox_Clicked(object sender, EventArgs e)
        {
            if ((string)OtherCheckBox.Image == "checkboxborder")
            {
                OtherCheckBox.Image = (FileImageSource)"checkbox";
                OtherEntry.IsVisible = true;
               
            }
            else
            {
                OtherCheckBox.Image = (FileImageSource)"checkboxborder";
                OtherEntry.IsVisible = false;
               
            }
        }
        /// <summary>
        /// Caps the text at 58 characters by restoring the previous value, so an over-long paste is
        /// undone entirely, not trimmed.
        /// </summary>
        void OthersTextChanged(object sender, TextChangedEventArgs e)
        {
            if(OtherEntry.Text!=null)
            {
                if (OtherEntry.Text.Length > 58)
                {
                    OtherEntry.Text = e.OldTextValue;
                }
            }
           
        }
    }
}
