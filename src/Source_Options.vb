''' <summary>
''' Source_Net values of OTIISUpdate.xml: a new config file updates from the internet.
''' </summary>
Public Enum Source_Options
  AppSetting_Update = 1
End Enum
