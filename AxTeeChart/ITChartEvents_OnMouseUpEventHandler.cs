/*
 * Handler type taking a sender and an ITChartEvents_OnMouseUpEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnMouseUpEventHandler(object sender, ITChartEvents_OnMouseUpEvent e);
}
