' The tests drive the screens' own controls and the modules' fields.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MisaLix.Tests")>
