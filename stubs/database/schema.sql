-- Stand-in for the game's database: the three tables the launcher's counts read, with just the
-- columns they read.
CREATE TABLE IF NOT EXISTS `char` (
  `char_id` INT UNSIGNED NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `account_id` INT UNSIGNED NOT NULL DEFAULT 0,
  `name` VARCHAR(30) NOT NULL DEFAULT '',
  `online` TINYINT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS `vendings` (
  `id` INT UNSIGNED NOT NULL PRIMARY KEY,
  `char_id` INT UNSIGNED NOT NULL,
  `autotrade` TINYINT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS `buyingstores` (
  `id` INT UNSIGNED NOT NULL PRIMARY KEY,
  `char_id` INT UNSIGNED NOT NULL,
  `autotrade` TINYINT NOT NULL DEFAULT 0
);
