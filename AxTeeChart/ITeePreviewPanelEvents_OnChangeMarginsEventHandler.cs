/*
 * Handler type taking a sender and an ITeePreviewPanelEvents_OnChangeMarginsEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITeePreviewPanelEvents_OnChangeMarginsEventHandler(object sender, ITeePreviewPanelEvents_OnChangeMarginsEvent e);
}
