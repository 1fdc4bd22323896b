/*
 * Handler type taking a sender and an ITChartEvents_OnDragDropEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnDragDropEventHandler(object sender, ITChartEvents_OnDragDropEvent e);
}
