-- The program database: the tables the program reads and writes.
CREATE TABLE USERS (
	USR1 int NOT NULL PRIMARY KEY,
	USR2 nvarchar(50) NULL,
	USR3 nvarchar(50) NULL,
	USR4 nvarchar(50) NULL,
	USR5 int NULL,
	USR6 int NULL,
	USR7 int NULL,
	USR8 int NULL,
	USR9 int NULL,
	USR10 int NULL,
	USR11 int NULL,
	USR12 int NULL,
	USR13 int NULL,
	USR14 int NULL,
	USR15 int NULL,
	USR16 int NULL
)
GO
-- The first user, as the login screen fills it in.
INSERT INTO USERS (USR1, USR2, USR3, USR4, USR5, USR6, USR7, USR8, USR9, USR10, USR11, USR12, USR13, USR14, USR15, USR16) VALUES (1, N'1', N'1', N'1', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
GO
CREATE TABLE COMPANY (
	CMP1 int NOT NULL PRIMARY KEY,
	CMP2 nvarchar(100) NULL,
	CMP3 nvarchar(100) NULL,
	CMP4 nvarchar(100) NULL,
	CMP5 nvarchar(100) NULL,
	CMP6 nvarchar(100) NULL
)
GO
CREATE TABLE CABLESCUSTOMSEMPLOYEES (
	CEMP1 int NOT NULL PRIMARY KEY,
	CEMP2 datetime NULL,
	CEMP3 nvarchar(100) NULL,
	CEMP4 nvarchar(100) NULL,
	CEMP5 nvarchar(100) NULL,
	CEMP6 nvarchar(100) NULL,
	CEMP7 nvarchar(100) NULL,
	CEMP8 nvarchar(100) NULL,
	CEMP9 nvarchar(100) NULL,
	CEMP10 nvarchar(100) NULL,
	CEMP11 nvarchar(100) NULL,
	CEMP12 nvarchar(100) NULL,
	CEMP13 nvarchar(100) NULL,
	CEMP14 nvarchar(100) NULL,
	CEMP15 nvarchar(100) NULL,
	CEMP16 nvarchar(100) NULL,
	CEMP17 nvarchar(100) NULL,
	CEMP18 nvarchar(100) NULL,
	CEMP19 nvarchar(100) NULL,
	CEMP20 nvarchar(100) NULL,
	CEMP21 nvarchar(100) NULL,
	CEMP22 nvarchar(100) NULL,
	CEMP23 nvarchar(100) NULL,
	CEMP24 nvarchar(100) NULL,
	CEMP25 nvarchar(100) NULL,
	CEMP26 nvarchar(100) NULL,
	CEMP27 nvarchar(100) NULL,
	CEMP28 nvarchar(100) NULL
)
GO
CREATE TABLE BASICDATA (
	BAS1 int NOT NULL PRIMARY KEY
)
GO
CREATE TABLE TELEPHONE (
	TEL1 int NOT NULL PRIMARY KEY
)
GO
CREATE TABLE LINES (
	LIN1 int NOT NULL PRIMARY KEY
)
GO
