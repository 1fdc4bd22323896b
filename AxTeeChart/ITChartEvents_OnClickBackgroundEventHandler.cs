/*
 * Handler type taking a sender and an ITChartEvents_OnClickBackgroundEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnClickBackgroundEventHandler(object sender, ITChartEvents_OnClickBackgroundEvent e);
}
