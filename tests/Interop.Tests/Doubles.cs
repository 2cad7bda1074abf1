using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

namespace Interop.Tests
{
    /// <summary>
    /// Stands where COM would hand in a native control: records each call made through the
    /// interface T and answers with the value set for that member's name.
    /// </summary>
    public sealed class Recorder<T> : RealProxy
    {
        public readonly List<KeyValuePair<string, object[]>> Calls = new List<KeyValuePair<string, object[]>>();
        public readonly Dictionary<string, object> Returns = new Dictionary<string, object>();

        public Recorder() : base(typeof(T)) { }

        public T Object { get { return (T)GetTransparentProxy(); } }

        /// <summary>Attaches the double as a host's control, where AttachInterfaces would.</summary>
        public void AttachTo(System.Windows.Forms.AxHost host)
        {
            host.GetType().GetField("ocx", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(host, Object);
        }

        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            Calls.Add(new KeyValuePair<string, object[]>(call.MethodName, call.Args));
            object result;
            Type type = ((MethodInfo)call.MethodBase).ReturnType;
            if (!Returns.TryGetValue(call.MethodName, out result) && type.IsValueType && type != typeof(void))
                result = Activator.CreateInstance(type);
            return new ReturnMessage(result, call.Args, call.ArgCount, call.LogicalCallContext, call);
        }
    }

    /// <summary>
    /// Stands where COM would hand in a control's connection point container: it has one
    /// connection point, which gives each advised sink the cookie of its place (1, 2, ...).
    /// </summary>
    public sealed class ConnectionPointDouble : IConnectionPointContainer, IConnectionPoint
    {
        public readonly List<Guid> Found = new List<Guid>();
        public readonly List<object> Sinks = new List<object>();
        public readonly List<int> Unadvised = new List<int>();

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            Found.Add(riid);
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            Sinks.Add(pUnkSink);
            pdwCookie = Sinks.Count;
        }

        public void Unadvise(int dwCookie)
        {
            Unadvised.Add(dwCookie);
        }

        /// <summary>The sinks advised and not unadvised yet.</summary>
        public List<S> Live<S>()
        {
            List<S> live = new List<S>();
            for (int i = 0; i < Sinks.Count; i++)
                if (!Unadvised.Contains(i + 1))
                    live.Add((S)Sinks[i]);
            return live;
        }

        /// <summary>Makes an assembly's internal event provider over this container.</summary>
        public E Provider<E>(Type inAssembly, string name)
        {
            return (E)Activator.CreateInstance(inAssembly.Assembly.GetType(name), this);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotImplementedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
