// Stand-in for DevExpress.Mvvm: IMessageBoxService, MessageButton, MessageIcon, MessageResult, UICommand
// (the real library is not served). Only the members the suite calls.
namespace DevExpress.Mvvm
{
    public enum MessageButton
    {
        OK,
    }

    public enum MessageIcon
    {
        None,
        Error,
    }

    public enum MessageResult
    {
        None,
        OK,
        Yes,
    }

    /// <summary>Shows a message to the user; a view registers its implementation in a service container.</summary>
    public interface IMessageBoxService
    {
        MessageResult ShowMessage(string messageBoxText, string caption, MessageButton button, MessageIcon icon);
    }

    /// <summary>A dialog button; Tag carries the result it stands for.</summary>
    public class UICommand
    {
        public object Tag { get; set; }
    }
}
