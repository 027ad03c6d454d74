/*
 * Two choices: prTop is 0 and prBottom is 1, by declared order.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("78A72C76-FCB0-42DE-95DC-193EF58FF887")]
    public enum VertAlignType
    {
        prTop,
        prBottom
    }
}
