-- The HS Codes table that ICHSCodes reads and writes (MariaDB). The date-times are kept as the text the form writes.
CREATE TABLE IF NOT EXISTS ICHSCodes (
  hscode varchar(25) NOT NULL PRIMARY KEY,
  hsunit varchar(25),
  hsdesc varchar(1000),
  inactive int,
  inactuser varchar(20),
  inactdttm varchar(30),
  iscancel int,
  entruser varchar(20),
  entrdttm varchar(30),
  updtuser varchar(20),
  updtdttm varchar(30),
  cancuser varchar(20),
  cancdttm varchar(30)
);
