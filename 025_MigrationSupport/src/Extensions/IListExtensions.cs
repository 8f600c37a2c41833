/*
 * Adds a queue-style Dequeue to any IList that returns and removes element 0.
 */
using System.Collections.Generic;
using System.Linq;

namespace Extensions
{
    public static class IListExtensions
    {
        public static T Dequeue<T>(this IList<T> queue)
        {
            if (queue == null) throw new System.NullReferenceException();

            // FirstOrDefault gives default(T) on an empty list, but RemoveAt(0) then throws for a
            // List<T>.
            var value = queue.FirstOrDefault();
            queue.RemoveAt(0);
            return value;
        }
    }
}
