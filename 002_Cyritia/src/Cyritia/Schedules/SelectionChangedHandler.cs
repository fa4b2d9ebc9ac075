/*
 * Callback signature for selection changes, taking the sender and a SelectionChangedEventArgs.
 */
namespace Cyritia.Schedules
{
    internal delegate void SelectionChangedHandler(object sender, SelectionChangedEventArgs e);
}
