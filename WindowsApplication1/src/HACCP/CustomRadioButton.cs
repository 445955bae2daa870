/*
 * Provides a bindable radio-button view and two small event helpers. Assigning Checked through its
 * property raises CheckedChanged with the new value wrapped in EventArgs<bool>, using the Invoke
 * extension below. ClickedCustom fires only when outside code calls SendCustomClicked.
 */
using Xamarin.Forms;
using System;
using System.Windows.Input;

namespace HACCP
{
    public class CustomRadioButton : View
    {
        public static readonly BindableProperty CheckedProperty = BindableProperty.Create(nameof(Checked), typeof(bool), typeof(CustomRadioButton), false, BindingMode.TwoWay);
        public static readonly BindableProperty TextProperty = BindableProperty.Create(nameof(Text), typeof(string), typeof(CustomRadioButton), null, BindingMode.TwoWay);
        public static readonly BindableProperty FontSizeProperty = BindableProperty.Create(nameof(FontSize), typeof(double), typeof(CustomRadioButton), 0.0, BindingMode.TwoWay);
        public static readonly BindableProperty CommandProperty = BindableProperty.Create(nameof(Command), typeof(ICommand), typeof(CustomRadioButton), null);
        public static readonly BindableProperty TextColorProperty = BindableProperty.Create(nameof(TextColor), typeof(Color), typeof(CustomRadioButton), Color.Black, BindingMode.OneWay);

        public ICommand Command
        {
            get { return (ICommand)GetValue(CommandProperty); }
            set { SetValue(CommandProperty, value); }
        }

        public bool Checked
        {
            get { return (bool)GetValue(CheckedProperty); }
            // CheckedChanged fires on every assignment through this setter, even when the value is
            // unchanged. A binding that sets CheckedProperty through SetValue bypasses it and
            // raises nothing.
            set
            {
                SetValue(CheckedProperty, value);
                CheckedChanged?.Invoke(this, value);
            }
        }

        public String Text
        {
            get { return (String)GetValue(TextProperty); }
            set { SetValue(TextProperty, value); }
        }
        public Color TextColor
        {
            get { return (Color)GetValue(TextColorProperty); }
            set { SetValue(TextColorProperty, value); }
        }
        public double FontSize
        {
            get { return (double)GetValue(FontSizeProperty); }
            set { SetValue(FontSizeProperty, value); }
        }

        public event EventHandler ClickedCustom;

        /// <summary>
        /// Nothing in this class calls this, so ClickedCustom fires only when other code calls it.
        /// </summary>
        public void SendCustomClicked()
        {
            ClickedCustom?.Invoke(this, EventArgs.Empty);
        }

        public static readonly BindableProperty IsSelectedProperty = BindableProperty.Create("IsSelected", typeof(bool), typeof(CustomButton), false);
        public bool IsSelected
        {
            get { return (bool)GetValue(IsSelectedProperty); }
            set { SetValue(IsSelectedProperty, value); }
        }
        public int Id { get; set; }

        /// <summary>
        /// This is a public delegate field rather than an event, so subscribers must use += because
        /// plain assignment replaces all existing handlers.
        /// </summary>
        public EventHandler<EventArgs<bool>> CheckedChanged;
    }
    public class EventArgs<T> : EventArgs
    {
        public EventArgs(T value)
        {
            Value = value;
        }
        public T Value { get; private set; }
    }

    public static class EventExtensions
    {
        /// <summary>
        /// Wraps a bare value in EventArgs&lt;T&gt; and does nothing when no handler is attached.
        /// </summary>
        public static void Invoke<T>(this EventHandler<EventArgs<T>> handler, object sender, T value)
        {
            var eventHandler = handler;
            if (eventHandler != null)
            {
                eventHandler(sender, new EventArgs<T>(value));
            }
        }

        /// <summary>
        /// Returns true if handlers ran and false if none were attached, so callers can tell
        /// whether anyone listened.
        /// </summary>
        public static bool TryInvoke<T>(this EventHandler<T> handler, object sender, T args) where T : EventArgs
        {
            var eventHandler = handler;
            if (eventHandler != null)
            {
                eventHandler(sender, args);
                return true;
            }
            return false;
        }
    }

}
