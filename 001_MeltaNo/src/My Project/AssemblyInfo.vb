' The test project drives the program's modules and forms, which are Friend.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MeltaNo.Tests")>
