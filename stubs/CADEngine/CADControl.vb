' Stand-in for the CAD engine control: a plain control that keeps, draws and saves its entities.
Namespace CADEngine.NET
End Namespace
