CREATE TABLE IF NOT EXISTS `%TABLE%` (
  `es_auto` BIGINT NOT NULL AUTO_INCREMENT,
  `es_chart` VARCHAR(64) NOT NULL DEFAULT '',
  `es_ymd` VARCHAR(8) NOT NULL DEFAULT '',
  `es_jinchal` VARCHAR(64) NOT NULL DEFAULT '',
  `es_doc` VARCHAR(64) NOT NULL DEFAULT '',
  `es_sign` TEXT NOT NULL DEFAULT '',
  `es_user` VARCHAR(64) NOT NULL DEFAULT '',
  `es_username` VARCHAR(200) NOT NULL DEFAULT '',
  `es_dc` VARCHAR(64) NOT NULL DEFAULT '',
  `es_indate` VARCHAR(14) NOT NULL DEFAULT '',
  PRIMARY KEY (`es_auto`),
  KEY (`es_user`, `es_ymd`)
);
