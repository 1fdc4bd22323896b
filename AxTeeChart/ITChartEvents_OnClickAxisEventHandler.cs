/*
 * Handler type taking a sender and an ITChartEvents_OnClickAxisEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnClickAxisEventHandler(object sender, ITChartEvents_OnClickAxisEvent e);
}
