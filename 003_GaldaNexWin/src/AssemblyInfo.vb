Imports System.Reflection

#If Not DEBUG Then
<Assembly: AssemblyTitle("GaldaNex")> 
#Else
<Assembly: AssemblyTitle("GaldaNex (DEBUG)")>
#End If
<Assembly: AssemblyDescription("GaldaNex")>
<Assembly: AssemblyCompany("GaldaNex Software")>
<Assembly: AssemblyProduct("GaldaNex")>
<Assembly: CLSCompliant(True)> 
<Assembly: AssemblyVersion("7.0.5370")> 
