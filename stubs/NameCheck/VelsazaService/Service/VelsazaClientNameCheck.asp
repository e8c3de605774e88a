<?xml version="1.0" encoding="utf-8"?>
<!-- Stand-in for the real-name check service (VelsazaClientNameCheck.asp?Name=...&Jumin=...), an identity service that
     is not rebuilt. The sign-up wizard (frmRegister) reads the first value of the first row: 0 confirmed, -2 name and
     number differ, -3 number not registered. This one confirms every request. python3's http.server serves this folder
     (scripts/services.sh); the registry value NAMECHECK_SERVER points the program at it. -->
<NameCheck>
  <Result>
    <Code>0</Code>
  </Result>
</NameCheck>
