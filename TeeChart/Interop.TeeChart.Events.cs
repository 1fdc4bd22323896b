namespace TeeChart
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Outgoing dispinterface of the commander toolbar. Its IID is the one
    /// ITeeCommanderEvents_EventProvider.Init asks the connection point for.
    /// </summary>
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("B6C10529-FB89-11D4-93C9-006008A7EED4")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ITeeCommanderEvents
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnEditedChart();
    }

    [ComVisible(false)]
    public delegate void ITeeCommanderEvents_OnEditedChartEventHandler();

    /// <summary>
    /// Managed event view of ITChartEvents. Its add_/remove_ pairs live on ITChartEvents_EventProvider as
    /// plain methods, so no events are declared here and the coclasses that list this interface
    /// need not implement any.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(ITChartEvents), typeof(ITChartEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITChartEvents_Event
    {
    }

    /// <summary>
    /// Managed event view of IChartGridEvents. Its add_/remove_ pairs live on IChartGridEvents_EventProvider as
    /// plain methods, so no events are declared here and the coclasses that list this interface
    /// need not implement any.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(IChartGridEvents), typeof(IChartGridEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface IChartGridEvents_Event
    {
    }

    /// <summary>
    /// Managed event view of ITeeListBoxEvents. Its add_/remove_ pairs live on ITeeListBoxEvents_EventProvider as
    /// plain methods, so no events are declared here and the coclasses that list this interface
    /// need not implement any.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(ITeeListBoxEvents), typeof(ITeeListBoxEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITeeListBoxEvents_Event
    {
    }

    /// <summary>
    /// Managed event view of ITeePreviewPanelEvents. Its add_/remove_ pairs live on ITeePreviewPanelEvents_EventProvider as
    /// plain methods, so no events are declared here and the coclasses that list this interface
    /// need not implement any.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(ITeePreviewPanelEvents), typeof(ITeePreviewPanelEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITeePreviewPanelEvents_Event
    {
    }

    /// <summary>
    /// Managed event view of ITeeCommanderEvents. Its add_/remove_ pairs live on ITeeCommanderEvents_EventProvider as
    /// plain methods, so no events are declared here and the coclasses that list this interface
    /// need not implement any.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(ITeeCommanderEvents), typeof(ITeeCommanderEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITeeCommanderEvents_Event
    {
    }

#pragma warning disable 0465
    // Dispose of each event provider calls Finalize(): it detaches every sink still advised and
    // releases the connection point. It is a plain method (C# does not let code call a destructor),
    // hence warning CS0465 is silenced here.

    internal sealed partial class ITChartEvents_EventProvider
    {
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null)
                    {
                        return;
                    }
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (ITChartEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                finally
                {
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }
    }

    internal sealed partial class IChartGridEvents_EventProvider
    {
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null)
                    {
                        return;
                    }
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (IChartGridEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                finally
                {
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }
    }

    internal sealed partial class ITeeListBoxEvents_EventProvider
    {
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null)
                    {
                        return;
                    }
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (ITeeListBoxEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                finally
                {
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }
    }

    internal sealed partial class ITeePreviewPanelEvents_EventProvider
    {
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null)
                    {
                        return;
                    }
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (ITeePreviewPanelEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                finally
                {
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }
    }

    internal sealed partial class ITeeCommanderEvents_EventProvider
    {
        public void Finalize()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null)
                    {
                        return;
                    }
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (ITeeCommanderEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
                finally
                {
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }
    }
#pragma warning restore 0465
}
