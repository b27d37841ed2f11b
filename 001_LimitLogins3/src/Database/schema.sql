-- The console and client database (MariaDB/MySQL). Applied by scripts/mariadb.sh start.
-- The programs insert positionally with null for the first column and read every
-- other column by ordinal with GetString, so the column order below is the contract.
-- Every value is text; check boxes are stored as 'True'/'False'.

CREATE TABLE IF NOT EXISTS clientsettings (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  dbUserGroup TEXT NOT NULL DEFAULT '',
  dbTypeOfUserGroup TEXT NOT NULL DEFAULT '',
  db1DomainName TEXT NOT NULL DEFAULT '',
  db2LimitOfLogins TEXT NOT NULL DEFAULT '',
  db3WarningTime TEXT NOT NULL DEFAULT '',
  db4LLEnforcement TEXT NOT NULL DEFAULT '',
  db5EnableSound TEXT NOT NULL DEFAULT '',
  db6WaveFileName TEXT NOT NULL DEFAULT '',
  db7LoopSound TEXT NOT NULL DEFAULT '',
  db8TimeResEnabled TEXT NOT NULL DEFAULT '',
  db9AmountOfTime TEXT NOT NULL DEFAULT '',
  db10SecMinHr TEXT NOT NULL DEFAULT '',
  db11TimeRestriction TEXT NOT NULL DEFAULT '',
  db12SchEnforce TEXT NOT NULL DEFAULT '',
  db13SpecificTime TEXT NOT NULL DEFAULT '',
  db14Sunday TEXT NOT NULL DEFAULT '',
  db15Monday TEXT NOT NULL DEFAULT '',
  db16Tuesday TEXT NOT NULL DEFAULT '',
  db17Wednesday TEXT NOT NULL DEFAULT '',
  db18Thursday TEXT NOT NULL DEFAULT '',
  db19Friday TEXT NOT NULL DEFAULT '',
  db20Saturday TEXT NOT NULL DEFAULT '',
  db21SchEnfEnforcement TEXT NOT NULL DEFAULT '',
  db22DisableClientIcon TEXT NOT NULL DEFAULT '',
  db23ClearConnections TEXT NOT NULL DEFAULT '',
  db24ViewADInfo TEXT NOT NULL DEFAULT '',
  db25SendLogOff TEXT NOT NULL DEFAULT '',
  db26SendShutdown TEXT NOT NULL DEFAULT '',
  db27SendRestart TEXT NOT NULL DEFAULT '',
  db28LockOutScreen TEXT NOT NULL DEFAULT '',
  db29EmailServer TEXT NOT NULL DEFAULT '',
  db30EmailTo TEXT NOT NULL DEFAULT '',
  db31EmailFrom TEXT NOT NULL DEFAULT '',
  db32EmailName TEXT NOT NULL DEFAULT '',
  db33SEmailLogin TEXT NOT NULL DEFAULT '',
  db34SEmailLogOut TEXT NOT NULL DEFAULT '',
  db35SEmailExceeded TEXT NOT NULL DEFAULT '',
  db36SEmailTimeRestriction TEXT NOT NULL DEFAULT '',
  db37SEmailSpecificTime TEXT NOT NULL DEFAULT '',
  db38CancelPassword TEXT NOT NULL DEFAULT '',
  db39ServerSharePath TEXT NOT NULL DEFAULT '',
  db40DateOfExpire1 TEXT NOT NULL DEFAULT '',
  db41DateOfExpire TEXT NOT NULL DEFAULT '',
  db42DateOfExpire3 TEXT NOT NULL DEFAULT '',
  db43EnableRemoteCmds TEXT NOT NULL DEFAULT '',
  db44RemoteConnectionInterval TEXT NOT NULL DEFAULT '',
  db45AutomaticRemoteInterval TEXT NOT NULL DEFAULT '',
  db46Priority TEXT NOT NULL DEFAULT '',
  db51ScheduleHour TEXT NOT NULL DEFAULT '',
  db52ScheduleMinute TEXT NOT NULL DEFAULT '',
  db53ScheduleAmPm TEXT NOT NULL DEFAULT '',
  db55TimeEnableSoundChk TEXT NOT NULL DEFAULT '',
  db56TimeEnableSoundCmbo TEXT NOT NULL DEFAULT '',
  db57TimeLoopChk TEXT NOT NULL DEFAULT '',
  db58SchEnableSoundChk TEXT NOT NULL DEFAULT '',
  db59SchEnableSoundCmbo TEXT NOT NULL DEFAULT '',
  db60SchLoopChk TEXT NOT NULL DEFAULT '',
  db61MessageEnableSoundChk TEXT NOT NULL DEFAULT '',
  db62MessageEnableSoundCmbo TEXT NOT NULL DEFAULT '',
  db63MessageLoopChk TEXT NOT NULL DEFAULT '',
  db64ReloadClientSettings TEXT NOT NULL DEFAULT '',
  db65MessageEnabled TEXT NOT NULL DEFAULT '',
  db66ReloadSettingsInterval TEXT NOT NULL DEFAULT '',
  db67ClientLanguage TEXT NOT NULL DEFAULT '',
  db68Password TEXT NOT NULL DEFAULT '',
  db69WANEnabled TEXT NOT NULL DEFAULT '',
  db70SuspendRemoveConnection TEXT NOT NULL DEFAULT '',
  db71AfterClientAwakesEnforce TEXT NOT NULL DEFAULT '',
  db72LeaveSuspendConnection TEXT NOT NULL DEFAULT '',
  db73RemoteSuspendEnabled TEXT NOT NULL DEFAULT '',
  db74SyncReloads TEXT NOT NULL DEFAULT '',
  db75PoolConnection TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS computerinfo (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ComputerName TEXT NOT NULL DEFAULT '',
  UserName TEXT NOT NULL DEFAULT '',
  DomainName TEXT NOT NULL DEFAULT '',
  SessionID TEXT NOT NULL DEFAULT '',
  IP TEXT NOT NULL DEFAULT '',
  DateLoggedIn TEXT NOT NULL DEFAULT '',
  CurrentCheckinTime TEXT NOT NULL DEFAULT '',
  OS TEXT NOT NULL DEFAULT '',
  DiskFreeSpace TEXT NOT NULL DEFAULT '',
  TotalDiskSpace TEXT NOT NULL DEFAULT '',
  Serial TEXT NOT NULL DEFAULT '',
  LocalAdmin TEXT NOT NULL DEFAULT '',
  RamInstalled TEXT NOT NULL DEFAULT '',
  AutoConnection TEXT NOT NULL DEFAULT '',
  ConnectionIntervalSecs TEXT NOT NULL DEFAULT '',
  ReloadClientSettings TEXT NOT NULL DEFAULT '',
  ClientVersion TEXT NOT NULL DEFAULT '',
  AppliedGroup TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS remote (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ComputerName TEXT NOT NULL DEFAULT '',
  UserName TEXT NOT NULL DEFAULT '',
  DomainName TEXT NOT NULL DEFAULT '',
  TypeOfRemote TEXT NOT NULL DEFAULT '',
  RemoteFile TEXT NOT NULL DEFAULT '',
  RunAsAdmin TEXT NOT NULL DEFAULT '',
  AdminUser TEXT NOT NULL DEFAULT '',
  AdminPass TEXT NOT NULL DEFAULT '',
  AdminDomain TEXT NOT NULL DEFAULT '',
  DateEntered TEXT NOT NULL DEFAULT '',
  SoundFileName TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS logfiles (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  User TEXT NOT NULL DEFAULT '',
  Computer TEXT NOT NULL DEFAULT '',
  Domain TEXT NOT NULL DEFAULT '',
  Time TEXT NOT NULL DEFAULT '',
  Date TEXT NOT NULL DEFAULT '',
  LoginCode TEXT NOT NULL DEFAULT '',
  TypeOfLog TEXT NOT NULL DEFAULT '',
  PolicyApplied TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS email (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  DBEmailServer TEXT NOT NULL DEFAULT '',
  DBEmailSender TEXT NOT NULL DEFAULT '',
  DBEmailRecipient TEXT NOT NULL DEFAULT '',
  DBSendAuthenticated TEXT NOT NULL DEFAULT '',
  DBUserName TEXT NOT NULL DEFAULT '',
  DBPassword TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS policy (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  UserName TEXT NOT NULL DEFAULT '',
  DomainName TEXT NOT NULL DEFAULT '',
  DateCreated TEXT NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS hibernated (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  UserName TEXT NOT NULL DEFAULT '',
  ComputerName TEXT NOT NULL DEFAULT '',
  DomainName TEXT NOT NULL DEFAULT '',
  DateHibernated TEXT NOT NULL DEFAULT ''
);
