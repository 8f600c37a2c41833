/*
 * Uses an IList as a queue by removing and returning its first element.
 */
using System.Collections.Generic;
using System.Linq;

namespace DalteMex.DataLib.Extensions
{
    public static class IListExtensions
    {
        /// <summary>
        /// The list must not be empty, because RemoveAt(0) throws. On a List&lt;T&gt;, removing the
        /// head shifts every remaining item, so each call costs time in proportion to the list's
        /// length.
        /// </summary>
        public static T Dequeue<T>(this IList<T> queue)
        {
            if (queue == null)
                throw new System.NullReferenceException();
            var result = queue.FirstOrDefault();
            queue.RemoveAt(0);
            return result;
        }
    }
}
