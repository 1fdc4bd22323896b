/*
 * Handler type taking a sender and an ITChartEvents_OnCursorToolChangeEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnCursorToolChangeEventHandler(object sender, ITChartEvents_OnCursorToolChangeEvent e);
}
