/*
 * Picks a cell layout for each Question by its QuestionType: 0 gives BlueTwoQuestionLayout, 1
 * NumericQuestionLayout, 2 YesOrNoQuestionLayout and 3 NotifyQuestionLayout. Before returning a
 * template, it records the container's BindingContext on it as that layout's ParentBindingContext,
 * so cells built from it receive that value alongside their own Question.
 */
using HACCP.Core;
using Xamarin.Forms;

namespace HACCP
{
    public class QuestionDataTemplateSelector : DataTemplateSelector
    {
        /// <summary>
        /// Each template is built once and shared by every item of its type.
        /// </summary>
        private readonly DataTemplate blueTwoQuestionTemplate;
        private readonly DataTemplate notifyQuestionTemplate;
        private readonly DataTemplate numericQuestionTemplate;
        private readonly DataTemplate yesOrNoQuestionTemplate;

        public QuestionDataTemplateSelector()
        {
            blueTwoQuestionTemplate = new DataTemplate(typeof(BlueTwoQuestionLayout));
            notifyQuestionTemplate = new DataTemplate(typeof(NotifyQuestionLayout));
            numericQuestionTemplate = new DataTemplate(typeof(NumericQuestionLayout));
            yesOrNoQuestionTemplate = new DataTemplate(typeof(YesOrNoQuestionLayout));
        }

        /// <summary>
        /// Non-Question items and unrecognised QuestionType values both yield null.
        /// </summary>
        protected override DataTemplate OnSelectTemplate(object item, BindableObject container)
        {
            DataTemplate templateToReturn = null;
            var question = item as Question;
            if (question == null)
            {
                return null;
            }
            switch (question.QuestionType)
            {
                case 0:
                    // DataTemplate.SetValue stores the value on the shared template and applies it
                    // to cells it creates; each call replaces the value for cells created
                    // afterwards.
                    blueTwoQuestionTemplate.SetValue(BlueTwoQuestionLayout.ParentBindingContextProperty, container.BindingContext);
                    templateToReturn = blueTwoQuestionTemplate;
                    break;
                case 1:
                    numericQuestionTemplate.SetValue(NumericQuestionLayout.ParentBindingContextProperty, container.BindingContext);
                    templateToReturn = numericQuestionTemplate;
                    break;
                case 2:
                    yesOrNoQuestionTemplate.SetValue(YesOrNoQuestionLayout.ParentBindingContextProperty, container.BindingContext);
                    templateToReturn = yesOrNoQuestionTemplate;
                    break;
                case 3:
                    notifyQuestionTemplate.SetValue(NotifyQuestionLayout.ParentBindingContextProperty, container.BindingContext);
                    templateToReturn = notifyQuestionTemplate;
                    break;
                default:
                    break;
            }

            return templateToReturn;
        }
    }
}
