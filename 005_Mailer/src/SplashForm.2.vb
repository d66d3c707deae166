' Declares the SplashForm class, whose body here adds no fields or methods.
Imports common

Public Class SplashForm
End Class
