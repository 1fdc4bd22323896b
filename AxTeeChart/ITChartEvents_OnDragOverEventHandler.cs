/*
 * Handler type taking a sender and an ITChartEvents_OnDragOverEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnDragOverEventHandler(object sender, ITChartEvents_OnDragOverEvent e);
}
