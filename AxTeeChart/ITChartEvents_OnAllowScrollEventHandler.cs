/*
 * Handler type taking a sender and an ITChartEvents_OnAllowScrollEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnAllowScrollEventHandler(object sender, ITChartEvents_OnAllowScrollEvent e);
}
