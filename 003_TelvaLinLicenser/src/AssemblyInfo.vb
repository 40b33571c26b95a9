<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("TelvaLin.Tests")>
