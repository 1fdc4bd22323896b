/*
 * Handler type taking a sender and an ITChartEvents_OnMouseMoveEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnMouseMoveEventHandler(object sender, ITChartEvents_OnMouseMoveEvent e);
}
