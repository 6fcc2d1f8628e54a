using System.Windows.Input;

namespace GalmeVik.Views
{
    /// <summary>
    /// Hands a view's event to its view model's command, as the command's CanExecute allows.
    /// </summary>
    internal static class ViewCommand
    {
        internal static void Run(ICommand command, object parameter)
        {
            if (command != null && command.CanExecute(parameter))
                command.Execute(parameter);
        }
    }
}
