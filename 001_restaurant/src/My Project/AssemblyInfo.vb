Imports System.Runtime.CompilerServices

' The EPOS tests (001_restaurant/tests/EposTests) drive the forms' default instances (My.Forms).
<Assembly: InternalsVisibleTo("EposTests")>
