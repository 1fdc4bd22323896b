/*
 * Handler type taking a sender and an ITChartEvents_OnCalendarSeriesChangeEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnCalendarSeriesChangeEventHandler(object sender, ITChartEvents_OnCalendarSeriesChangeEvent e);
}
