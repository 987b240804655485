' Stand-in for the licensing client: it stands in for a licence server and always refuses.
Namespace PLUSManaged
End Namespace
