/*
 * Dyn wraps any object so it can be used through dynamic, forwarding member reads and method calls
 * to the wrapped object by reflection. A member read falls back to a case-insensitive search of
 * the object's public members. A method call first looks for a unique instance method by name and
 * argument count, then for a unique extension method in the executing assembly. Most results are
 * rewrapped in a new Dyn by Inject, so chained calls stay dynamic. The static constructor builds
 * the delegate that TryInvokeMember uses to read explicit generic type arguments from the C#
 * runtime binder.
 */
using System;
using System.Collections.Generic;
using System.Dynamic;
using System.Linq;
using Microsoft.CSharp.RuntimeBinder;
using System.Linq.Expressions;
using System.Reflection;
using System.Collections;
using System.Reflection.Emit;
using System.Runtime.CompilerServices;

namespace System
{
    public class Dyn : DynamicObject
    {
        /// <summary>
        /// Built once by the static constructor. It returns the explicit generic type arguments of
        /// a C# member call, for example the int in d.Foo&lt;int&gt;(), which InvokeMemberBinder
        /// does not expose publicly.
        /// </summary>
        private static readonly Func<InvokeMemberBinder, IList<Type>> GetTypeArguments;

        /// <summary>
        /// May be null; TryGetMember then skips its reflection fallback, and ToString reports null
        /// as the type name.
        /// </summary>
        private object _obj = null;
        
        public Dyn(object innerObject)
        {
            _obj = innerObject;
        }
        
        public override string ToString()
        {
            string name = "null";
            if (_obj != null) name = this._obj.GetType().Name;
            // ToStr is called as an extension method, which C# allows on a null receiver.
            return "Dyn (" + name + ") - " + _obj.ToStr();
        }

        public static object Get(dynamic dynobj, Func<object, object> dyn)
        {
            var x = dyn(dynobj);
            return x;
        }

        public static object Get(object inner)
        {
            // Typing the wrapper as dynamic lets whoever receives it keep binding members at run
            // time. Inject relies on this to rewrap every result, null included.
            dynamic d = new Dyn(inner);

            return d;
        }

        public override IEnumerable<string> GetDynamicMemberNames()
        {
            return base.GetDynamicMemberNames();
        }

        public override DynamicMetaObject GetMetaObject(Expression parameter)
        {
            return base.GetMetaObject(parameter);
        }

        public override bool TryBinaryOperation(BinaryOperationBinder binder, object arg, out object result)
        {
            // DynamicObject's base implementation returns false, so the operation is left
            // unhandled and the binder reports it as unsupported; result becomes a Dyn around
            // null.
            var processed = base.TryBinaryOperation(binder, arg, out result);
            result = Inject(result);
            return processed;
        }

        public override bool TryConvert(ConvertBinder binder, out object result)
        {
            // The base conversion returns false, so every conversion falls through to
            // Convert.ChangeType on the wrapped object. That call throws if the object cannot
            // become binder.ReturnType, so a conversion is never reported as unhandled.
            var processed = base.TryConvert(binder, out result);

            if (!processed)
            {
                result = Convert.ChangeType(_obj, binder.ReturnType);
                return true;
            }

            return processed;
        }

        public override bool TryCreateInstance(CreateInstanceBinder binder, object[] args, out object result)
        {
            var processed = base.TryCreateInstance(binder, args, out result);
            result = Inject(result);
            return processed;
        }

        public override bool TryDeleteIndex(DeleteIndexBinder binder, object[] indexes)
        {
            return base.TryDeleteIndex(binder, indexes);
        }

        public override bool TryDeleteMember(DeleteMemberBinder binder)
        {
            return base.TryDeleteMember(binder);
        }

        public override bool TryGetIndex(GetIndexBinder binder, object[] indexes, out object result)
        {
            var processed = base.TryGetIndex(binder, indexes, out result);
            result = Inject(result);
            return processed;
        }

        public override bool TryGetMember(GetMemberBinder binder, out object result)
        {
            var processed = base.TryGetMember(binder, out result);

            if (!processed && _obj != null)
            {
                // Names are compared case-insensitively over public members only. If more than one
                // member matches, as with overloads or with Value and value, nothing is resolved
                // and the lookup fails.
                var list = _obj.GetType().GetMembers().Where(m => m.Name.ToLower() == binder.Name.ToLower()).ToList();
                if (list.Count == 1)
                {
                    var first = list.First();
                    // The result comes from GetMemberValue, which already rewraps it.
                    return GetMemberValue(first, out result);
                }
            }

            result = Inject(result);
            return processed;
        }
        
        public override bool TryInvoke(InvokeBinder binder, object[] args, out object result)
        {
            var processed = base.TryInvoke(binder, args, out result);
            result = Inject(result);
            return processed;
        }

        public override bool TryInvokeMember(InvokeMemberBinder binder, object[] args, out object result)
        {
            // The type arguments are used only when the chosen method is an open generic. The cast
            // inside the delegate requires the binder to be the C# one.
            Type[] types = GetTypeArguments(binder).ToArray<Type>();
            return TryRunMethod(binder.Name, args, out result, types);
        }

        private object Inject(object obj)
        {
            // Even null is wrapped, so a void method, whose Invoke result is null, still hands the
            // caller a Dyn.
            return Get(obj);
        }

        public override bool TrySetIndex(SetIndexBinder binder, object[] indexes, object value)
        {
            return base.TrySetIndex(binder, indexes, value);
        }

        public override bool TrySetMember(SetMemberBinder binder, object value)
        {
            return base.TrySetMember(binder, value);
        }

        public override bool TryUnaryOperation(UnaryOperationBinder binder, out object result)
        {
            // Unlike the other operations, this result is passed back without being rewrapped.
            var result2 = base.TryUnaryOperation(binder, out result);

            return result2;
        }

        private static IEnumerable<MethodInfo> GetExtensionMethods(System.Reflection.Assembly assembly, params Type[] extendedTypes)
        {
            // Extension methods must live in non-generic, non-nested static classes, and static
            // classes are sealed in metadata; this is what the type filter checks. The first
            // parameter must equal one of extendedTypes exactly, so extensions declared on a base
            // class or interface of the wrapped object are not found.
            var query = from type in assembly.GetTypes()
                        where type.IsSealed && !type.IsGenericType && !type.IsNested
                        from method in type.GetMethods(BindingFlags.Static
                            | BindingFlags.Public | BindingFlags.NonPublic)
                        where method.IsDefined(typeof(ExtensionAttribute), false)
                        where extendedTypes.Contains(method.GetParameters()[0].ParameterType)
                        select method;
            return query;
        }

        static Dyn()
        {
            // Single throws unless exactly one CSharpInvokeMemberBinder type exists in the runtime
            // binder assembly. In that case Dyn's type initialization fails and Dyn cannot be used
            // at all.
            var SupportedBinderType = typeof(RuntimeBinderException).Assembly.GetTypes()
                                          .Where(x => x.FullName == "Microsoft.CSharp.RuntimeBinder.CSharpInvokeMemberBinder")
                                          .Single();
            // The IL casts its argument to that internal binder type and calls the getter of its
            // explicitly implemented TypeArguments property. The final true skips visibility
            // checks so the non-public getter can be called.
            var getterDynamicMethod = new DynamicMethod("@", typeof(IList<Type>),
                                             new[] { typeof(InvokeMemberBinder) }, true);
            var generator = getterDynamicMethod.GetILGenerator();
            generator.Emit(OpCodes.Ldarg_0);  
            generator.Emit(OpCodes.Castclass, SupportedBinderType);
            generator.Emit(OpCodes.Call,
                SupportedBinderType.GetProperty("Microsoft.CSharp.RuntimeBinder.ICSharpInvokeOrInvokeMemberBinder.TypeArguments",
                        BindingFlags.NonPublic | BindingFlags.Instance)
                    .GetGetMethod(true));
            generator.Emit(OpCodes.Ret);
            
            GetTypeArguments = (Func<InvokeMemberBinder, IList<Type>>)
                getterDynamicMethod.CreateDelegate(typeof (Func<InvokeMemberBinder, IList<Type>>));
        }

        private static IEnumerable<MethodInfo> GetExtensionMethods(System.Reflection.Assembly assembly, Type[] extendedTypes, string Name)
        {
            // This name match is case-insensitive, unlike the instance-method lookup in
            // TryRunMethod, which matches names exactly.
            return GetExtensionMethods(assembly, extendedTypes).Where(m => m.Name.ToLower() == Name.ToLower());
        }

        private static IEnumerable<MethodInfo> GetExtensionMethods(System.Reflection.Assembly assembly, Type[] extendedTypes, string Name, int argCount)
        {
            return GetExtensionMethods(assembly, extendedTypes, Name).Where(m => m.GetParameters().Length == argCount);
        }

        private bool TryRunMethod(string MethodName, object[] args, out object result, params Type[] types)
        {
            var objType = _obj.GetType();
            result = null;

            // OrParamArray matches the exact name with either the same argument count or one extra
            // trailing params parameter. GetMethods returns public instance and static methods.
            // Exactly one candidate is required, so two overloads with the same count fall through
            // to the extension search.
            var membersList = objType.GetMethods().OrParamArray(MethodName, args.Length).ToList();

            if (membersList.Count == 1)
            {
                var method = membersList.First();
                return RunMethod(method, types, args, _obj, out result);
            }
            else
            {
                int length = args.Length + 1; //we're passing in the object as well
                Assembly asm = Assembly.GetExecutingAssembly();
                // The argument count must match exactly, with no params padding. For example,
                // d.Pad(3) over a string finds a static Pad(this string s, int n) and calls it
                // with the string and 3.
                var methods_extMorePArams = GetExtensionMethods(asm, new[] { typeof(object), _obj.GetType() }, MethodName, length).ToList();

                if (methods_extMorePArams.Count() == 1)
                {
                    var method = methods_extMorePArams.First();
                    
                    // here this is an extension method and we make an array out of the object and the args
                    var params_args = new List<object>();
                    params_args.Add(_obj);
                    params_args.AddRange(args);
                    object[] a = params_args.ToArray();
                    return RunMethod(method, types, a, null, out result);
                }

                // Returning false lets the runtime binder raise its usual missing-member error.
                return false;
            }
        }
        
        /// <summary>
        /// Any exception, whether from binding or from the invoked method itself, is caught and
        /// reported as false, which the caller passes back as an unhandled call.
        /// </summary>
        public bool RunMethod(MethodInfo m, Type[] genericTypes, object[] eargs, object target, out object result)
        {
            try
            {
                // Open generic methods are closed with the explicit type arguments and invoked on
                // the given target, which is null for static methods such as extension methods.
                if (m.ContainsGenericParameters)
                {
                    var gen = m.MakeGenericMethod(genericTypes);
                    result = gen.Invoke(target, eargs);
                    // Methods named Cast return their result unwrapped; every other result goes
                    // through Inject.
                    if (gen.Name != "Cast")
                        result = Inject(result);
                    return true;
                }

                // Generic methods have already returned above, so only non-generic ones get this
                // padding. When a trailing params argument is omitted, an empty array of its
                // element type is appended; for example, M(string, params object[]) called with
                // one argument receives new object[0].
                if (eargs.Length < m.GetParameters().Length)
                {
                    var l_par = m.GetParameters().Last();
                    if (l_par.GetCustomAttributes(typeof(System.ParamArrayAttribute), true).Length > 0)
                    {
                        var newPars = new List<object>(eargs);
                        newPars.Add(Array.CreateInstance(l_par.ParameterType.GetElementType(), 0));
                        eargs = newPars.ToArray();
                    }
                }
                result = m.Invoke(target, eargs);
                result = Inject(result);
                return true;
            }
            catch
            {
                result = null;
                return false;
            }
        }

        /// <summary>
        /// Reads a property or field, or calls a method with no arguments, so a parameterless
        /// method reads like a property. An indexed property, a method that needs arguments, any
        /// other member kind or a thrown exception leaves result null and returns false.
        /// </summary>
        private bool  GetMemberValue(MemberInfo mem, out object result)
        {
            result = null;
            bool res = false;

                try
                {
                    if (mem is PropertyInfo)
                    {
                        var m = mem as PropertyInfo;
                        result = m.GetValue(_obj, null);
                        res = true;
                    }
                    else if (mem is MethodInfo)
                    {
                        var m = mem as MethodInfo;
                        result = m.Invoke(_obj, null);
                        res = true;
                    }
                    else if (mem is FieldInfo)
                    {
                        var m = mem as FieldInfo;
                        result = m.GetValue(_obj);
                        res = true;
                    }
                }
                catch
                {
                }

            if (res)
                result = Inject(result);

            return res;
        }
    }
}
