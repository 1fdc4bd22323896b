/*
 * Handler type taking a sender and an ITChartEvents_OnGetAxisLabelEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetAxisLabelEventHandler(object sender, ITChartEvents_OnGetAxisLabelEvent e);
}
