-- Stored procedures of the ERP database (run after schema.sql).
-- BackupBrirobex: Principal's backup menu calls it by name with @Param1, the backup file path
-- (VarChar(255)), and writes a full backup of the current database there.
CREATE PROCEDURE [dbo].[BackupBrirobex]
    @Param1 varchar(255)
AS
BEGIN
    DECLARE @db sysname;
    SET @db = DB_NAME();
    BACKUP DATABASE @db TO DISK = @Param1;
END
GO
