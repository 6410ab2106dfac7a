' Stands in for ComponentOne namespaces the program only imports (C1.C1Excel, C1.Common.Enum):
' no member of them is used, so they are left empty.
Namespace C1.C1Excel
End Namespace

Namespace C1.Common.Enum
End Namespace
