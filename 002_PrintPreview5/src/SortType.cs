/*
 * Sort choices whose implicit values are 0, 1 and 2 in declared order.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("DE44E4E9-4C1F-48CE-A3A2-E5526FEB7BBF")]
    public enum SortType
    {
        prNone,
        prAscending,
        prDescending
    }
}
