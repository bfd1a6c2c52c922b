-- Stand-in for SQL Server's built-in GETDATE(), which the form's T-SQL calls and MariaDB lacks.
CREATE FUNCTION getdate() RETURNS DATETIME RETURN NOW();
