/*
 * Handler type taking a sender and an ITChartEvents_OnMarkTipToolGetTextEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnMarkTipToolGetTextEventHandler(object sender, ITChartEvents_OnMarkTipToolGetTextEvent e);
}
