// Stand-in for the StdVCL type library: only the IStrings interface, which the wcl interop uses as a
// parameter type (IwclWiFiInterfaceX.EnumProfiles). No member of it is called.
namespace StdVCL
{
    public interface IStrings
    {
    }
}
