/*
 * Handler type taking a sender and an ITChartEvents_OnEndDragEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnEndDragEventHandler(object sender, ITChartEvents_OnEndDragEvent e);
}
