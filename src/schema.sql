CREATE TABLE [表_网站] ([id] INTEGER PRIMARY KEY AUTOINCREMENT, [网站名称] TEXT, [域名] TEXT, [编码] TEXT, [本次连接数] INTEGER DEFAULT 0);
CREATE TABLE [表_被监控疑黑连接] ([id] INTEGER PRIMARY KEY AUTOINCREMENT, [网站id] INTEGER, [上次连接数] INTEGER, [本次连接数] INTEGER, [连接] TEXT, [添加时间] DATETIME DEFAULT (datetime('now', 'localtime')));
CREATE TABLE [表_配置] ([开机运行] BIT DEFAULT 0, [监控间隔] INTEGER DEFAULT 5, [皮肤] TEXT DEFAULT 'False', [最小化] BIT DEFAULT 0);
INSERT INTO [表_配置] DEFAULT VALUES;
CREATE VIEW [网站配置表] AS SELECT [id] AS [网站id], [网站名称], [域名], [编码], [本次连接数] FROM [表_网站];
CREATE TRIGGER [删除网站] INSTEAD OF DELETE ON [网站配置表] BEGIN DELETE FROM [表_网站] WHERE [id] = OLD.[网站id]; END;
CREATE VIEW [监控数据表] AS SELECT * FROM [表_被监控疑黑连接];
CREATE TRIGGER [删除日志] INSTEAD OF DELETE ON [监控数据表] BEGIN DELETE FROM [表_被监控疑黑连接] WHERE [id] = OLD.[id]; END;
CREATE VIEW [网站连接日志] AS SELECT [id], [网站id], [添加时间], [上次连接数], [本次连接数], [连接] AS [疑黑连接] FROM [表_被监控疑黑连接];
