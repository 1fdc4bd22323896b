/*
 * Handler type taking a sender and an ITChartEvents_OnGetNextAxisLabelEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetNextAxisLabelEventHandler(object sender, ITChartEvents_OnGetNextAxisLabelEvent e);
}
