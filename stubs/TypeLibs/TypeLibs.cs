// Stand-in for the type libraries of other products: VBA (Collection), stdole (StdPicture),
// ADODB (Recordset), MSXML2 (IXMLDOMDocument2) and VBRUN (DrawStyleConstants).
// The PrintPreview5 interop names these only as parameter and return types and calls no member
// of them, so they are declared empty. Their IIDs belong to those type libraries and are not
// known here, so none is given: on Windows, reference the products' own interop assemblies.

namespace VBA
{
    public interface Collection
    {
    }
}

namespace stdole
{
    public interface StdPicture
    {
    }
}

namespace ADODB
{
    public interface Recordset
    {
    }
}

namespace MSXML2
{
    public interface IXMLDOMDocument2
    {
    }
}

namespace VBRUN
{
    public enum DrawStyleConstants
    {
    }
}
