' Inside Vellelio.Commerce.UI the name Env finds 007's namespace Vellelio.Env first (see 004's
' EnvNamespaces.vb): this Env is 002's commerce environment (Deposito, Postazione, and through it
' Configuration.Env), reached by 003's calls Env.X unchanged.
Public Class Env
    Inherits Vellelio.Commerce.Sistema.Env
End Class
