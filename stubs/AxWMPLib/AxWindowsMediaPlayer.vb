' Stand-in for the Windows Media Player control (a device): keeps its URL and plays nothing.
Namespace AxWMPLib
End Namespace
