// Stand-in for the imaging ActiveX control, which is a Windows COM control that cannot be had
// here. It is no imaging engine: a dispatch proxy over csXImage.IImageBox in which every property
// keeps the value set on it and returns it, and every method records its call with its arguments
// and returns its return type's default.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using csXImage;

namespace Stubs
{
    public sealed class ImageBoxStandIn : RealProxy
    {
        private readonly Dictionary<string, object> values = new Dictionary<string, object>();

        /// <summary>Every call the control received, as "Name(arg, arg)", in order.</summary>
        public readonly List<string> Calls = new List<string>();

        public ImageBoxStandIn() : base(typeof(IImageBox)) { }

        /// <summary>The control as the wrapper sees it.</summary>
        public IImageBox Control => (IImageBox)GetTransparentProxy();

        public override IMessage Invoke(IMessage msg)
        {
            var call = (IMethodCallMessage)msg;
            var method = (System.Reflection.MethodInfo)call.MethodBase;
            object[] args = call.Args;
            string name = call.MethodName;
            object result = null;
            // Properties, indexed ones too (get_X(index) and set_X(index, value)), keep their
            // values by name and index.
            if (name.StartsWith("get_") || name.StartsWith("set_") || name.StartsWith("let_"))
            {
                bool set = !name.StartsWith("get_");
                string key = name.Substring(4) + "[" + string.Join(",", set ? args.Take(args.Length - 1) : args) + "]";
                if (set)
                    values[key] = args[args.Length - 1];
                else if (!values.TryGetValue(key, out result))
                    result = Default(method.ReturnType);
            }
            else
            {
                Calls.Add(name + "(" + string.Join(", ", args) + ")");
                result = Default(method.ReturnType);
                var parameters = method.GetParameters();
                for (int i = 0; i < parameters.Length; i++)
                    if (parameters[i].IsOut)
                        args[i] = Default(parameters[i].ParameterType.GetElementType());
            }
            return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
        }

        private static object Default(Type type) =>
            type.IsValueType && type != typeof(void) ? Activator.CreateInstance(type) : null;
    }
}
