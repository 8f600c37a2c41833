/*
 * Narrows a list of methods to those named MemberName that can accept a given number of arguments;
 * Dyn uses it to pick an instance method to call.
 */
using System;
using System.Collections.Generic;
using System.Dynamic;
using System.Linq;
using System.Reflection;
using Microsoft.CSharp.RuntimeBinder;

namespace System
{
    public static class DynExtensions
    {
        public static IEnumerable<MethodInfo> OrParamArray(this IEnumerable<MethodInfo> members, string MemberName, int length)
        {
            var q = from m in members
                    where m.Name == MemberName
                       && m.GetParameters().Length == length
                    select m;

            // Exact parameter-count matches win. Only when there are none is a method with one
            // extra params parameter accepted, so two arguments can match M(int, int, params
            // object[]).
            if (q.Count() > 0)
                return q;

            q = from m in members
                where m.Name == MemberName
                   && (m.GetParameters().Length == length + 1
                       && m.GetParameters().Last().GetCustomAttributes(typeof(ParamArrayAttribute), true).Length > 0
                       || m.GetParameters().Length == length)
                select m;

            return q;
        }
    }
}
