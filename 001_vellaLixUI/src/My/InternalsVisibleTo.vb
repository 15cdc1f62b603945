' The tests drive the program's forms and its My.MyApplication as the program does.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("vellaLix.Tests")>
