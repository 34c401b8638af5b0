// Part of the Janus stand-in: the list behind its keyed collections (button bar, explorer bar and
// status bar items), found by index or by Key.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Janus.Windows.Common
{
    /// <summary>Items in the order added, found by index or by key; Added runs for each item added.</summary>
    public abstract class KeyedList<T> : IEnumerable where T : class
    {
        protected readonly List<T> list = new List<T>();
        private readonly Func<T, string> key;
        protected KeyedList(Func<T, string> key) { this.key = key; }

        public int Count { get { return list.Count; } }
        public T this[int index] { get { return list[index]; } }
        public T this[string itemKey] { get { return list.Find(i => key(i) == itemKey); } }
        public void Add(T item) { list.Add(item); Added(item); }
        public void AddRange(T[] items) { foreach (T i in items) Add(i); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
        protected abstract void Added(T item);
    }
}
