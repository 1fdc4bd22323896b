/*
 * Handler type taking a sender and an ITChartEvents_OnGetSeriesContourLevelEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetSeriesContourLevelEventHandler(object sender, ITChartEvents_OnGetSeriesContourLevelEvent e);
}
