/*
 * Handler type taking a sender and an ITChartEvents_OnMouseDownEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnMouseDownEventHandler(object sender, ITChartEvents_OnMouseDownEvent e);
}
