/* Stand-in for the two calls GalteLix makes into Windows' kernel32.dll (Common_Variable.SetDateFormat).
   Mono maps "kernel32" here through the dllmap in GalteLix's App.config. There is no system short-date
   setting to change on Linux: Mono takes the culture, and with it the dd/MM/yyyy short date, from LANG
   (en_GB.UTF-8), so SetLocaleInfo only reports success. */
int GetSystemDefaultLCID(void) { return 0x0809; /* en-GB */ }
int SetLocaleInfo(int locale, int lctype, const char *data) { (void)locale; (void)lctype; (void)data; return 1; }
