' Die Tests erreichen die Friend-Steuerelemente der Formulare.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Hausratverwaltung.Tests")>
