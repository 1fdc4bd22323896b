/*
 * Handler type taking a sender and an ITChartEvents_OnDatabaseRecordEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnDatabaseRecordEventHandler(object sender, ITChartEvents_OnDatabaseRecordEvent e);
}
