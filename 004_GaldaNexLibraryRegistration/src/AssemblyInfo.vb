' The test project reaches License.KeyPath to keep its licences in a throwaway registry key.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("GaldaNex.Tests")>
