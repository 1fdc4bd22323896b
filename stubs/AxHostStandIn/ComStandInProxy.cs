// Stand-in for the COM objects of an ActiveX control (the chart's ITChart, ISeries, IAxis, ...)
// where there is no COM. A RealProxy whose transparent proxy casts to the control's [ComImport]
// interfaces and hands every call, by member name, to a plain managed object of the stand-in
// (TeeChartStandIn.cs). The proxy's own type is that object's class, so Visual Basic's late binder
// finds members by name on it too (ISeries.PointValue(i) exists only as get_/set_ methods).
// Members the stand-in does not have return their type's default value.
namespace AxTeeChart
{
    using System;
    using System.Reflection;
    using System.Runtime.Remoting;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;

    public class ComStandInProxy : RealProxy, IRemotingTypeInfo
    {
        readonly MarshalByRefObject target;
        readonly Type[] interfaces;

        ComStandInProxy(MarshalByRefObject target, Type[] interfaces) : base(target.GetType())
        {
            this.target = target;
            this.interfaces = interfaces;
        }

        /// <summary>A transparent proxy for target that casts to each of the given interfaces.</summary>
        public static object Wrap(MarshalByRefObject target, params Type[] interfaces)
        {
            return new ComStandInProxy(target, interfaces).GetTransparentProxy();
        }

        public string TypeName
        {
            get { return target.GetType().FullName; }
            set { }
        }

        public bool CanCastTo(Type fromType, object o)
        {
            if (fromType.IsInstanceOfType(target))
                return true;
            foreach (Type t in interfaces)
                if (fromType.IsAssignableFrom(t))
                    return true;
            return false;
        }

        public override IMessage Invoke(IMessage msg)
        {
            var call = (IMethodCallMessage)msg;
            MethodBase called = call.MethodBase;
            object[] args = call.Args;
            MethodInfo m = called.DeclaringType.IsInstanceOfType(target) ? called as MethodInfo : Find(called.Name, args.Length);
            Type returns = called is MethodInfo ? ((MethodInfo)called).ReturnType : typeof(void);
            object ret = null;
            if (m != null)
            {
                ParameterInfo[] ps = m.GetParameters();
                for (int i = 0; i < ps.Length; i++)
                    if (args[i] != null && !ps[i].ParameterType.IsInstanceOfType(args[i]) && args[i] is IConvertible)
                        args[i] = Convert.ChangeType(args[i], ps[i].ParameterType);
                try
                {
                    ret = m.Invoke(target, args);
                }
                catch (TargetInvocationException e)
                {
                    return new ReturnMessage(e.InnerException, call);
                }
            }
            if (returns != typeof(void))
            {
                if (ret == null && returns.IsValueType)
                    ret = Activator.CreateInstance(returns);
                else if (ret != null && returns.IsPrimitive && !returns.IsInstanceOfType(ret))
                    ret = Convert.ChangeType(ret, returns);
            }
            else
                ret = null;
            return new ReturnMessage(ret, null, 0, call.LogicalCallContext, call);
        }

        MethodInfo Find(string name, int argCount)
        {
            foreach (MethodInfo mi in target.GetType().GetMethods(BindingFlags.Instance | BindingFlags.Public))
                if (string.Equals(mi.Name, name, StringComparison.OrdinalIgnoreCase) && mi.GetParameters().Length == argCount)
                    return mi;
            return null;
        }
    }
}
